' Flattens two child tables, AMTAZIDBER and AMTAZDTIDBER, that hang under the base table
' BV_AMTAZIDBERTable into one view row of twenty string columns, ten taken from each child.
' BV_AMTAZIDBERTable owns only IDX, PKEY and REFPKEY. Its constructor builds both child tables
' with itself as parent and then links its PKEY to each child's REFPKEY through a named relation.
' Its row class reads and writes the children's VALUEDB and VALUE through AMTAZ and AMTAZDT,
' finding the child row by REFPKEY and creating it on first access. CreateView chooses a view
' constructor from the runtime type of the parent row, and BV_AMTAZIDBERRowView gives typed access
' to the twenty view columns.
Imports System
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.PW.AKTE.P5AKTEView.P5AKTETable
Imports ObroFen
Imports PatConstants

Namespace BaseTypes.PW.AKTE
  ''' <summary>
  ''' View over one base-view table whose columns all point into the two child tables. Rows are
  ''' wrapped as BV_AMTAZIDBERRowView by NewRow, and the row view reaches its columns by casting its
  ''' container back to this class.
  ''' </summary>
  Public Class BV_AMTAZIDBERView
    Inherits Data.Specialized.ModelView

    ''' <summary>
    ''' The ten fields from here hold view columns that wrap the AMTAZIDBER child columns of the
    ''' same suffix. They stay Nothing until CreateColumns assigns them, and the public properties
    ''' below only return them.
    ''' </summary>
    Protected _AMTAZIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
    ''' <summary>
    ''' The second group of ten does the same for the AMTAZDTIDBER child table. It keeps the same
    ''' suffix order as the first group, so the nth field of each group wraps the same column name
    ''' in its own table.
    ''' </summary>
    Protected _AMTAZDTIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _AMTAZDTIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Every constructor passes the same view name, "P5AKTE_BV_AMTAZIDBER", so the view keeps one
    ''' name whether it stands alone or hangs below a parent row. This overload has no parent and is
    ''' the one CreateView uses when parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As BV_AMTAZIDBERTable)
      MyBase.New("P5AKTE_BV_AMTAZIDBER", mt)
    End Sub

    ''' <summary>
    ''' Used when the parent is a row view of the P5AKTE view; the relation argument is handed on
    ''' unchanged to the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the overload above, but for a plain P5AKTE table row instead of its row view.
    ''' </summary>
    Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Lets this view hang below one of its own row views; CreateView picks it when the parent row
    ''' is a BV_AMTAZIDBERRowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERRowView, ByVal relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Counterpart for a plain BV_AMTAZIDBERRow parent; CreateView checks for this type last among
    ''' the typed cases.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_AMTAZIDBERTable.BV_AMTAZIDBERRow, ByVal relation As Data.ModelRelation)
      MyBase.New("P5AKTE_BV_AMTAZIDBER", parentRow, relation)
    End Sub

    ' Hilfstabellen holen
    ' In den Views *müssen* Table-Objekte der echten Tabellen 'geborgt' werden,
    ' um die Columns und Relations anlegen zu können

    Protected Overrides Sub CreateColumns()
      ' The keys "AMTAZIDBER" and "AMTAZDTIDBER" must equal the names the child table constructors
      ' pass to their base class. If a lookup yields Nothing, the first column access below fails
      ' with a NullReferenceException. If it yields a table of another type, the assignment to the
      ' typed variable fails with an InvalidCastException.
      Dim AMTAZIDBERTbl As AMTAZIDBERTable = _tables("AMTAZIDBER")
      Dim AMTAZDTIDBERTbl As AMTAZDTIDBERTable = _tables("AMTAZDTIDBER")
      ' Each view column is named "<child table>_<child column>" and wraps the child table's own
      ' column object. For example, "AMTAZIDBER_ID" wraps AMTAZIDBERTbl.IDColumn. The field is
      ' assigned first and added to Columns right after, so the property getters and the
      ' collection hold the same instance. The add order fixes the column order in the view: the
      ' ten AMTAZIDBER columns, then the ten AMTAZDTIDBER columns.
      _AMTAZIDBER_IDColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_ID", AMTAZIDBERTbl.IDColumn)
      Columns.Add(_AMTAZIDBER_IDColumn)
      _AMTAZIDBER_IDFICColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_IDFIC", AMTAZIDBERTbl.IDFICColumn)
      Columns.Add(_AMTAZIDBER_IDFICColumn)
      _AMTAZIDBER_IDQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_IDQMODE", AMTAZIDBERTbl.IDQMODEColumn)
      Columns.Add(_AMTAZIDBER_IDQMODEColumn)
      _AMTAZIDBER_IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_IDINFOCONDPARAM", AMTAZIDBERTbl.IDINFOCONDPARAMColumn)
      Columns.Add(_AMTAZIDBER_IDINFOCONDPARAMColumn)
      _AMTAZIDBER_IDDBColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_IDDB", AMTAZIDBERTbl.IDDBColumn)
      Columns.Add(_AMTAZIDBER_IDDBColumn)
      _AMTAZIDBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_VALUE", AMTAZIDBERTbl.VALUEColumn)
      Columns.Add(_AMTAZIDBER_VALUEColumn)
      _AMTAZIDBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_VALUEFIC", AMTAZIDBERTbl.VALUEFICColumn)
      Columns.Add(_AMTAZIDBER_VALUEFICColumn)
      _AMTAZIDBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_VALUEQMODE", AMTAZIDBERTbl.VALUEQMODEColumn)
      Columns.Add(_AMTAZIDBER_VALUEQMODEColumn)
      _AMTAZIDBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_VALUEINFOCONDPARAM", AMTAZIDBERTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AMTAZIDBER_VALUEINFOCONDPARAMColumn)
      _AMTAZIDBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZIDBER_VALUEDB", AMTAZIDBERTbl.VALUEDBColumn)
      Columns.Add(_AMTAZIDBER_VALUEDBColumn)
      _AMTAZDTIDBER_IDColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_ID", AMTAZDTIDBERTbl.IDColumn)
      Columns.Add(_AMTAZDTIDBER_IDColumn)
      _AMTAZDTIDBER_IDFICColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_IDFIC", AMTAZDTIDBERTbl.IDFICColumn)
      Columns.Add(_AMTAZDTIDBER_IDFICColumn)
      _AMTAZDTIDBER_IDQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_IDQMODE", AMTAZDTIDBERTbl.IDQMODEColumn)
      Columns.Add(_AMTAZDTIDBER_IDQMODEColumn)
      _AMTAZDTIDBER_IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_IDINFOCONDPARAM", AMTAZDTIDBERTbl.IDINFOCONDPARAMColumn)
      Columns.Add(_AMTAZDTIDBER_IDINFOCONDPARAMColumn)
      _AMTAZDTIDBER_IDDBColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_IDDB", AMTAZDTIDBERTbl.IDDBColumn)
      Columns.Add(_AMTAZDTIDBER_IDDBColumn)
      _AMTAZDTIDBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_VALUE", AMTAZDTIDBERTbl.VALUEColumn)
      Columns.Add(_AMTAZDTIDBER_VALUEColumn)
      _AMTAZDTIDBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEFIC", AMTAZDTIDBERTbl.VALUEFICColumn)
      Columns.Add(_AMTAZDTIDBER_VALUEFICColumn)
      _AMTAZDTIDBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEQMODE", AMTAZDTIDBERTbl.VALUEQMODEColumn)
      Columns.Add(_AMTAZDTIDBER_VALUEQMODEColumn)
      _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEINFOCONDPARAM", AMTAZDTIDBERTbl.VALUEINFOCONDPARAMColumn)
      Columns.Add(_AMTAZDTIDBER_VALUEINFOCONDPARAMColumn)
      _AMTAZDTIDBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("AMTAZDTIDBER_VALUEDB", AMTAZDTIDBERTbl.VALUEDBColumn)
      Columns.Add(_AMTAZDTIDBER_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the fields filled by CreateColumns. BV_AMTAZIDBERRowView calls them
    ''' on every Get and Set, so each returns Nothing until CreateColumns has run.
    ''' </summary>
    Public ReadOnly Property AMTAZIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Accessors for the AMTAZDTIDBER-based columns, used the same way by the second half of
    ''' BV_AMTAZIDBERRowView.
    ''' </summary>
    Public ReadOnly Property AMTAZDTIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_IDColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_IDFICColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_IDQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_IDDBColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property AMTAZDTIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _AMTAZDTIDBER_VALUEDBColumn
      End Get
    End Property

    ''' <summary>
    ''' Wraps every inner row in BV_AMTAZIDBERRowView, which is what gives rows of this view their
    ''' typed properties. RowType below must name the same class.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
      Return New BV_AMTAZIDBERRowView(Me, innerRow)
    End Function

    ''' <summary>
    ''' Reports the row class that NewRow creates; keep the two in step when renaming or subclassing
    ''' the row view.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(BV_AMTAZIDBERRowView)
      End Get
    End Property

#Region "BV_AMTAZIDBERTable"
    ''' <summary>
    ''' Base table of the view: a parent-side table of kind BaseView that holds only IDX, PKEY and
    ''' REFPKEY and owns the two child tables plus the relations to them.
    ''' </summary>
    Public Class BV_AMTAZIDBERTable
      Inherits Data.Specialized.ModelTable

      ''' <summary>
      ''' Integer column named "IDX", built with the extra constructor argument 0; the row property
      ''' IDX reads and writes it.
      ''' </summary>
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      ''' <summary>
      ''' Marked as primary key. InitRow writes the row identifier into the primary key column, and
      ''' the relations and child lookups below match child REFPKEY values against this column.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {
        .IsPKey = True
      }
      ''' <summary>
      ''' String column holding a reference to another row's key; this table only declares it and
      ''' offers the row property.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")

      ''' <summary>
      ''' Parameterless constructor used only by Clone. It adds the columns but creates no child
      ''' tables and no relations, so a table built this way has just the three own columns.
      ''' </summary>
      Protected Sub New()
        MyBase.New("BV_AMTAZIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The order of steps matters. Columns("PKEY") needs AddColumns to have run, and
      ''' Me.Column("AMTAZIDBER", "REFPKEY") finds the child table by name, so CreateChildTables
      ''' must come before both CreateRelation calls. InitClass runs last, after columns, children
      ''' and relations exist.
      ''' </summary>
      Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
        MyBase.New("BV_AMTAZIDBER", parentTable)
        AddColumns()
        CreateChildTables()
        ' Each relation joins this table's PKEY to the REFPKEY of one child, under the names
        ' "BV_AMTAZIDBER_AMTAZIDBER" and "BV_AMTAZIDBER_AMTAZDTIDBER".
        CreateRelation("BV_AMTAZIDBER_AMTAZIDBER", Columns("PKEY"), Me.Column("AMTAZIDBER", "REFPKEY"), True)
        CreateRelation("BV_AMTAZIDBER_AMTAZDTIDBER", Columns("PKEY"), Me.Column("AMTAZDTIDBER", "REFPKEY"), True)
        InitClass()
      End Sub

      ''' <summary>
      ''' Builds the new table through the protected constructor and copies only Expressions and
      ''' ExtendedProperties. The clone therefore gets no rows, no child tables and no relations.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Dim result As Data.ModelTable = New BV_AMTAZIDBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Adds the three own columns in the order IDX, PKEY, REFPKEY. Both constructors call it
      ''' before anything that looks columns up by name.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(IDXColumn)
        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
      End Sub
      ''' <summary>
      ''' The two local variables are never read again. The child tables are reachable later only
      ''' because each one receives this table as parentTable in its constructor. Both
      ''' CreateRelation and GetSafeChildTableProperties find them by name through that link. The
      ''' method is Overridable, so a subclass that changes it must still create tables under the
      ''' names "AMTAZIDBER" and "AMTAZDTIDBER".
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim AMTAZIDBERTbl As New AMTAZIDBERTable(Me)
        Dim AMTAZDTIDBERTbl As New AMTAZDTIDBERTable(Me)
      End Sub


      ''' <summary>
      ''' Picks the view constructor from the runtime type of parentRow. A null parent gives a view
      ''' over this table alone. Otherwise the checks run in a fixed order and the first match wins,
      ''' so the order decides the outcome for any type that passes more than one TypeOf test.
      ''' Parent types not listed go to the base implementation.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                           ByVal parentRow As ObroFen.Data.ModelRowBase) _
                              As Data.ModelView


        ' No parent row, so the view is built directly on this table and parentRelation is
        ' ignored.
        If parentRow Is Nothing Then
          Return New BV_AMTAZIDBERView(Me)
        End If

        If TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
          Return New BV_AMTAZIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
        End If

        If TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
          Return New BV_AMTAZIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
        End If

        If TypeOf (parentRow) Is BV_AMTAZIDBERRowView Then
          Return New BV_AMTAZIDBERView(CType(parentRow, BV_AMTAZIDBERRowView), parentRelation)
        End If

        If TypeOf (parentRow) Is BV_AMTAZIDBERTable.BV_AMTAZIDBERRow Then
          Return New BV_AMTAZIDBERView(CType(parentRow, BV_AMTAZIDBERTable.BV_AMTAZIDBERRow), parentRelation)
        End If

        ' Parent row of any other type: the base class decides what view to build.
        Return MyBase.CreateView(parentRelation, parentRow)

      End Function

      ''' <summary>
      ''' Writes the row's RowIdentifier into the primary key column, so PKEY is set as soon as
      ''' NewRow returns and before the row is added anywhere. The child-row getters use that PKEY
      ''' as their lookup key.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Creates the typed row and passes it through InitRow, so callers never get a row without
      ''' its primary key.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New BV_AMTAZIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(BV_AMTAZIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' BaseView marks this table as the base of a view, while both child tables report Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.BaseView
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the base table. Besides the three own columns, it reaches into the two child
      ''' tables through REFPKEY lookups.
      ''' </summary>
      Public Class BV_AMTAZIDBERRow
        Inherits Data.ModelRow

        Public Sub New(ByVal table As BV_AMTAZIDBERTable)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' Each accessor casts _container to BV_AMTAZIDBERTable to reach the typed column, so the
        ''' row must belong to a table of that class or the cast throws InvalidCastException.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, BV_AMTAZIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, BV_AMTAZIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, BV_AMTAZIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_AMTAZIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, BV_AMTAZIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, BV_AMTAZIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Get-or-create lookup of the AMTAZIDBER child row. It reads the child table's index on
        ''' REFPKEY and asks for rows equal to this row's PKEY. If none exist, a new child row is
        ''' built, linked to this PKEY and added to the child table. Reading this property, or AMTAZ
        ''' or AMTAZ_DESC, can therefore add a row.
        ''' </summary>
        Public ReadOnly Property AMTAZIDBER_Row As AMTAZIDBERTable.AMTAZIDBERRow
          Get
            Dim tbl As AMTAZIDBERTable = GetSafeChildTableProperties("AMTAZIDBER")
            Dim idx As ObroFen.Data.ModelRowIndex =
              tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn)
            Dim rows As Data.Collections.ModelRowCollection = idx.Rows(PKEY)
            ' Count is an Integer used as a condition: any nonzero count counts as True. Only the
            ' first match is returned, and further child rows with the same REFPKEY are never
            ' reached.
            If rows.Count Then
              Return rows(0)
            Else
              Dim result As AMTAZIDBERTable.AMTAZIDBERRow = tbl.NewRow
              ' Overwrites the key InitRow set with a new Guid in "N" format, which is 32 hex
              ' digits without hyphens. REFPKEY then takes this row's PKEY, so a later lookup with
              ' the same PKEY finds the row through the REFPKEY index.
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Get returns the child row's VALUEDB. Set writes VALUEDB and VALUE together, and only
        ''' when Compare.String reports a difference. Example: the child holds VALUEDB "A" and VALUE
        ''' "Text A"; setting "B" leaves both as "B"; setting "B" again writes nothing, so a VALUE
        ''' changed elsewhere in the meantime is kept.
        ''' </summary>
        Public Property AMTAZ As String
          Get
            Return AMTAZIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates AMTAZIDBER_Row once, so the index lookup, and any row creation,
            ' happens a single time for the compare and both writes.
            With Me.AMTAZIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the same child row that AMTAZ writes. Right after a set through AMTAZ
        ''' it equals the raw value, because the setter copies the value into both columns.
        ''' </summary>
        Public ReadOnly Property AMTAZ_DESC As String
          Get
            Return AMTAZIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same get-or-create lookup as AMTAZIDBER_Row, but against the AMTAZDTIDBER child table.
        ''' Its new rows get their own Guid key and REFPKEY equal to this row's PKEY.
        ''' </summary>
        Public ReadOnly Property AMTAZDTIDBER_Row As AMTAZDTIDBERTable.AMTAZDTIDBERRow
          Get
            Dim tbl As AMTAZDTIDBERTable = GetSafeChildTableProperties("AMTAZDTIDBER")
            Dim idx As ObroFen.Data.ModelRowIndex =
              tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn)
            Dim rows As Data.Collections.ModelRowCollection = idx.Rows(PKEY)
            ' A nonzero Count is True here as well; only rows(0) is used when several children
            ' share the REFPKEY.
            If rows.Count Then
              Return rows(0)
            Else
              Dim result As AMTAZDTIDBERTable.AMTAZDTIDBERRow = tbl.NewRow
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY
              tbl.AddRow(result)
              Return result
            End If
          End Get
        End Property

        ''' <summary>
        ''' Same rule as AMTAZ, applied to the AMTAZDTIDBER child. It writes VALUEDB and VALUE
        ''' together, and only when Compare.String finds the new value different.
        ''' </summary>
        Public Property AMTAZDT As String
          Get
            Return AMTAZDTIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' The With block makes a single call to AMTAZDTIDBER_Row, so the child row is found or
            ' created once per set.
            With Me.AMTAZDTIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the AMTAZDTIDBER child row; like the getter above, reading it may add a
        ''' child row when none exists yet.
        ''' </summary>
        Public ReadOnly Property AMTAZDT_DESC As String
          Get
            Return AMTAZDTIDBER_Row.VALUE
          End Get
        End Property

      End Class ' Row

    End Class ' Table

#End Region

#Region "AMTAZIDBERTable"
    Public Class AMTAZIDBERTable
      Inherits Data.Specialized.ModelTable

      ''' <summary>
      ''' Primary key of the child row. InitRow fills it with the row identifier, and AMTAZIDBER_Row
      ''' replaces that with a Guid string for rows it creates.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {
        .IsPKey = True
      }
      ''' <summary>
      ''' Holds the owning base row's PKEY. The base table's relation and the index used by
      ''' AMTAZIDBER_Row both key on this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Used only by Clone. It is built without a parent, so a cloned child table is not attached
      ''' to any BV_AMTAZIDBERTable.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTAZIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Passes the base table as parent, which is what lets the base table find this table by the
      ''' name "AMTAZIDBER". It creates no child tables and no relations of its own.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_AMTAZIDBERTable)
        MyBase.New("AMTAZIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Copies Expressions and ExtendedProperties into a parentless table with the same columns;
      ''' rows and the parent link are not carried over.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Dim result As Data.ModelTable = New AMTAZIDBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Adds all thirteen columns. The column objects are the same ones the view columns wrap, so
      ''' the view reads and writes these very columns.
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
      ''' Sets PKEY from the row identifier as soon as a row is created. The get-or-create path in
      ''' the base row then replaces it with a Guid before adding the row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Every row from NewRow has passed InitRow, so PKEY is already set when AMTAZIDBER_Row
      ''' assigns its own key.
      ''' </summary>
      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New AMTAZIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AMTAZIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Table, not BaseView: this is a plain child table under the base view table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Table
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the AMTAZIDBER child table; each property reads or writes one column through
      ''' a cast of _container to AMTAZIDBERTable.
      ''' </summary>
      Public Class AMTAZIDBERRow
        Inherits Data.ModelRow


        Public Sub New(ByVal table As AMTAZIDBERTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' The cast throws InvalidCastException if the row's container is not an AMTAZIDBERTable.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, AMTAZIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, AMTAZIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the column AMTAZ reads and compares on set; VALUE is always written together
        ''' with it there.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

      End Class

    End Class
#End Region

#Region "AMTAZDTIDBERTable"
    ''' <summary>
    ''' Second child table, built exactly like AMTAZIDBERTable but under the name "AMTAZDTIDBER";
    ''' the base row reaches it through AMTAZDTIDBER_Row.
    ''' </summary>
    Public Class AMTAZDTIDBERTable
      Inherits Data.Specialized.ModelTable

      ''' <summary>
      ''' Primary key of the child row. InitRow fills it, and AMTAZDTIDBER_Row overwrites it with a
      ''' Guid string for rows it creates.
      ''' </summary>
      Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("PKEY") With {
        .IsPKey = True
      }
      ''' <summary>
      ''' Holds the owning base row's PKEY and is the key of the index that AMTAZDTIDBER_Row
      ''' searches.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer) = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
      Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String) = New Data.Generic.ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Used only by Clone, so a cloned child table has no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("AMTAZDTIDBER")
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The parent link set here is what lets the base table find this table by the name
      ''' "AMTAZDTIDBER", both in CreateRelation and in GetSafeChildTableProperties.
      ''' </summary>
      Public Sub New(ByVal parentTable As BV_AMTAZIDBERTable)
        MyBase.New("AMTAZDTIDBER", parentTable)
        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Same shallow copy as the other child table: expressions and extended properties only, with
      ''' no rows and no parent.
      ''' </summary>
      Public Overrides Function Clone() As Data.ModelTable
        Dim result As Data.ModelTable = New AMTAZDTIDBERTable()
        Expressions.CopyTo(result.Expressions)
        ExtendedProperties.CopyTo(result.ExtendedProperties)
        Return result
      End Function

      ''' <summary>
      ''' Same column set and order as AMTAZIDBERTable, so the two blocks of view columns line up
      ''' suffix by suffix.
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
      ''' Writes the row identifier into the primary key column for every new row.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As Data.ModelRowBase
        Return InitRow(New AMTAZDTIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(AMTAZDTIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports Table, the same kind as the other child table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.Table
        End Get
      End Property

      ''' <summary>
      ''' Typed row of the AMTAZDTIDBER child table; each accessor casts _container to
      ''' AMTAZDTIDBERTable to reach its column.
      ''' </summary>
      Public Class AMTAZDTIDBERRow
        Inherits Data.ModelRow


        Public Sub New(ByVal table As AMTAZDTIDBERTable)
          MyBase.New(table)
        End Sub
        ''' <summary>
        ''' The cast throws InvalidCastException if the row does not belong to an AMTAZDTIDBERTable.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX As Integer
          Get
            Return [Get](Of Integer)(CType(_container, AMTAZDTIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            [Set](Of Integer)(CType(_container, AMTAZDTIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).IDColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Column that AMTAZDT reads and compares; its setter writes VALUE in the same step.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            [Set](Of String)(CType(_container, AMTAZDTIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class
#End Region

    Partial Public Class BV_AMTAZIDBERRowView
      Inherits Data.ModelRowView


      ''' <summary>
      ''' Every property of this row view casts _container to BV_AMTAZIDBERView and reads or writes
      ''' through that view's column, which wraps the matching child table column. The cast throws
      ''' InvalidCastException if the row view sits in any other container, and a column still
      ''' Nothing before CreateColumns reaches Get or Set as Nothing.
      ''' </summary>
      <DisplayName("AMTAZIDBER_ID")>
      Public Property AMTAZIDBER_ID() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_IDFIC")>
      Public Property AMTAZIDBER_IDFIC() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_IDQMODE")>
      Public Property AMTAZIDBER_IDQMODE() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_IDINFOCONDPARAM")>
      Public Property AMTAZIDBER_IDINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_IDDB")>
      Public Property AMTAZIDBER_IDDB() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The display label "AMTAZIDBER_DESC" differs from the property name: the VALUE column is
      ''' labelled as a description, in line with AMTAZ_DESC on the table row, which returns VALUE.
      ''' </summary>
      <DisplayName("AMTAZIDBER_DESC")>
      Public Property AMTAZIDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_VALUEFIC")>
      Public Property AMTAZIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_VALUEQMODE")>
      Public Property AMTAZIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZIDBER_VALUEINFOCONDPARAM")>
      Public Property AMTAZIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Labelled "AMTAZIDBER" rather than with the property name: the VALUEDB column carries the
      ''' plain label, in line with the AMTAZ property on the table row, which returns VALUEDB.
      ''' </summary>
      <DisplayName("AMTAZIDBER")>
      Public Property AMTAZIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZIDBER_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Second group: the same pattern over the AMTAZDTIDBER-based view columns, in the same
      ''' suffix order as the first group.
      ''' </summary>
      <DisplayName("AMTAZDTIDBER_ID")>
      Public Property AMTAZDTIDBER_ID() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_IDFIC")>
      Public Property AMTAZDTIDBER_IDFIC() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDFICColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_IDQMODE")>
      Public Property AMTAZDTIDBER_IDQMODE() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDQMODEColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_IDINFOCONDPARAM")>
      Public Property AMTAZDTIDBER_IDINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDINFOCONDPARAMColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_IDDB")>
      Public Property AMTAZDTIDBER_IDDB() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_IDDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUE column of the second child is labelled "AMTAZDTIDBER_DESC", matching
      ''' AMTAZDT_DESC on the table row.
      ''' </summary>
      <DisplayName("AMTAZDTIDBER_DESC")>
      Public Property AMTAZDTIDBER_VALUE() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_VALUEFIC")>
      Public Property AMTAZDTIDBER_VALUEFIC() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_VALUEQMODE")>
      Public Property AMTAZDTIDBER_VALUEQMODE() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEQMODEColumn, value)
        End Set
      End Property

      <DisplayName("AMTAZDTIDBER_VALUEINFOCONDPARAM")>
      Public Property AMTAZDTIDBER_VALUEINFOCONDPARAM() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The VALUEDB column of the second child carries the plain label "AMTAZDTIDBER", matching
      ''' the AMTAZDT property on the table row.
      ''' </summary>
      <DisplayName("AMTAZDTIDBER")>
      Public Property AMTAZDTIDBER_VALUEDB() As String
        Get
          Return [Get](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](Of String)(CType(Me._container, BV_AMTAZIDBERView).AMTAZDTIDBER_VALUEDBColumn, value)
        End Set
      End Property


    End Class

  End Class

End Namespace
