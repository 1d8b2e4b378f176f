' Exposes address sub-records whose one-to-one child values are shown as flat columns of a view.
' ADRSST06ST01Table holds the lead rows and, when built with a parent table, creates an
' INTBEAVGART child table tied to it by its PKEY matching the child's REFPKEY. ADRSST06ST01Row
' reaches its child through INTBEAVGART_Row, which creates the child row on first access. The
' row's INTBEAVGART property keeps VALUEDB and VALUE equal and clears VALUE1 to VALUE5 whenever
' the value changes. ADRSST06ST01View wraps each child column as a prefixed view column, and
' ADRSST06ST01RowView reads and writes through those view columns.
Option Explicit On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Imports ObroFen.Attributes
Imports ObroFen.Common

Namespace BaseTypes.PO.ADRS
  Public Class ADRSST06ST01View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"
    ''' <summary>
    ''' Each field is one view column that wraps the INTBEAVGART column of the same suffix. All of
    ''' them are assigned only in CreateColumns and are Nothing before it runs.
    ''' </summary>
    Protected _INTBEAVGART_VALUEColumn As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUE1Column As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUE2Column As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUE3Column As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUE4Column As ModelColumn(Of String, String)
    Protected _INTBEAVGART_VALUE5Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' These getters return the fields as they stand, so they yield Nothing until CreateColumns has
    ''' run; the row view's getters and setters depend on them.
    ''' </summary>
    Public ReadOnly Property INTBEAVGART_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUEQMODEColumn
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUE1Column As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUE1Column
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUE2Column As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUE2Column
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUE3Column As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUE3Column
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUE4Column As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUE4Column
      End Get
    End Property

    Public ReadOnly Property INTBEAVGART_VALUE5Column As ModelColumn(Of String, String)
      Get
        Return _INTBEAVGART_VALUE5Column
      End Get
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds a view over a whole table with no parent row. All five constructors pass the same
    ''' view name to the base, so only the source arguments differ.
    ''' </summary>
    Public Sub New(ByVal mt As ADRSST06ST01Table)
      MyBase.New("ADRSST06_ADRSST06ST01", mt)
    End Sub

    ''' <summary>
    ''' One overload exists per concrete parent-row type, so CreateView can pass each type it
    ''' recognises without further conversion; each simply forwards the parent row and relation to
    ''' the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSST06View.ADRSST06RowView, ByVal relation As ModelRelation)
      MyBase.New("ADRSST06_ADRSST06ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST06View.ADRSST06Table.ADRSST06Row, ByVal relation As ModelRelation)
      MyBase.New("ADRSST06_ADRSST06ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST06ST01RowView, ByVal relation As ModelRelation)
      MyBase.New("ADRSST06_ADRSST06ST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ADRSST06ST01Table.ADRSST06ST01Row, ByVal relation As ModelRelation)
      MyBase.New("ADRSST06_ADRSST06ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the ten view columns from the INTBEAVGART child table. Each view column is named
    ''' "INTBEAVGART_" plus the child column's name, and the order of the Columns.Add calls sets the
    ''' view's column order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' The child table is looked up in _tables by the name "INTBEAVGART", so it has to be
      ' registered under that name before this runs. CType throws InvalidCastException if the
      ' entry is some other table type.
      Dim _INTBEAVGART As INTBEAVGARTTable = CType(_tables.Value("INTBEAVGART"), INTBEAVGARTTable)

      Const FN As String = "CreateColumns"

      ' For example, the view column "INTBEAVGART_VALUEDB" is built on the child's VALUEDBColumn,
      ' and ADRSST06ST01RowView.INTBEAVGART_VALUEDB reads and writes it. Every pair below follows
      ' the same pattern.
      _INTBEAVGART_VALUEColumn = New ModelColumn(Of String, String)("INTBEAVGART_VALUE", _INTBEAVGART.VALUEColumn)
      Columns.Add(_INTBEAVGART_VALUEColumn)
      _INTBEAVGART_VALUEFICColumn = New ModelColumn(Of String, String)("INTBEAVGART_VALUEFIC", _INTBEAVGART.VALUEFICColumn)
      Columns.Add(_INTBEAVGART_VALUEFICColumn)
      _INTBEAVGART_VALUEQMODEColumn = New ModelColumn(Of String, String)("INTBEAVGART_VALUEQMODE", _INTBEAVGART.VALUEQMODEColumn)
      Columns.Add(_INTBEAVGART_VALUEQMODEColumn)
      _INTBEAVGART_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("INTBEAVGART_VALUEINFOCONDPARAM", _INTBEAVGART.VALUEINFOCONDPARAMColumn)
      Columns.Add(_INTBEAVGART_VALUEINFOCONDPARAMColumn)
      _INTBEAVGART_VALUEDBColumn = New ModelColumn(Of String, String)("INTBEAVGART_VALUEDB", _INTBEAVGART.VALUEDBColumn)
      Columns.Add(_INTBEAVGART_VALUEDBColumn)
      _INTBEAVGART_VALUE1Column = New ModelColumn(Of String, String)("INTBEAVGART_VALUE1", _INTBEAVGART.VALUE1Column)
      Columns.Add(_INTBEAVGART_VALUE1Column)
      _INTBEAVGART_VALUE2Column = New ModelColumn(Of String, String)("INTBEAVGART_VALUE2", _INTBEAVGART.VALUE2Column)
      Columns.Add(_INTBEAVGART_VALUE2Column)
      _INTBEAVGART_VALUE3Column = New ModelColumn(Of String, String)("INTBEAVGART_VALUE3", _INTBEAVGART.VALUE3Column)
      Columns.Add(_INTBEAVGART_VALUE3Column)
      _INTBEAVGART_VALUE4Column = New ModelColumn(Of String, String)("INTBEAVGART_VALUE4", _INTBEAVGART.VALUE4Column)
      Columns.Add(_INTBEAVGART_VALUE4Column)
      _INTBEAVGART_VALUE5Column = New ModelColumn(Of String, String)("INTBEAVGART_VALUE5", _INTBEAVGART.VALUE5Column)
      Columns.Add(_INTBEAVGART_VALUE5Column)
    End Sub

    ''' <summary>
    ''' Wraps a table row in the typed row view. The cast requires the inner row to be an
    ''' ADRSST06ST01Row, which matches the RowType reported just below; any other row type throws
    ''' InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New ADRSST06ST01RowView(Me, CType(innerRow, ADRSST06ST01Table.ADRSST06ST01Row))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(ADRSST06ST01RowView)
      End Get
    End Property
#End Region

#Region "ADRSST06ST01Table"
    ''' <summary>
    ''' Lead table of the pair (TableKind LeadAll). Its rows carry their own key, the keys of the
    ''' record they belong to, and an integer IDX, and it owns the INTBEAVGART child table.
    ''' </summary>
    Public Class ADRSST06ST01Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
      Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Builds the columns only, with no child table and no relation. Clone uses this constructor.
      ''' </summary>
      Protected Sub New()
        MyBase.New("ADRSST06ST01")

        ' IsPKey marks PKEY as the key column. InitRow fills it from the row identifier of every
        ' new row.
        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

        ' AddColumns reads the ReadOnly column fields, so it must run after all of them are
        ' assigned; called earlier, it would add Nothing to the collection.
        AddColumns()

        ' Init class
        InitClass()
      End Sub

      ''' <summary>
      ''' Full constructor for use under an ADRSST06 parent table. The steps run in this order:
      ''' columns, child table, relation to the child, class initialisation.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSST06View.ADRSST06Table)
        MyBase.New("ADRSST06ST01", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
        Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

        AddColumns()
        ' Has to come before CreateRelation, because the relation finds the child's REFPKEY column
        ' through the table name "INTBEAVGART", which exists only once the child table is built.
        CreateChildTables()

        ' Links this table's PKEY to the child's REFPKEY. INTBEAVGART_Row relies on the same key
        ' shape when it looks up or creates the child row.
        CreateRelation("ADRSST06ST01_INTBEAVGART", Me.Columns.Column("PKEY"), Me.Column("INTBEAVGART", "REFPKEY"), True)

        ' Init class
        InitClass()
      End Sub
#End Region
#Region "Clone"
      ''' <summary>
      ''' The clone comes from the parameterless constructor, so it starts with the six columns but
      ''' no child table or relation of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New ADRSST06ST01Table)
      End Function
#End Region

#Region "INIT"
      ''' <summary>
      ''' Registers the six columns in a fixed order, which is the table's column order.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.USERDATZUIDBERColumn)
        Me.Columns.Add(Me.USERDATAENIDBERColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.REFPKEYMAINColumn)
        Me.Columns.Add(Me.IDXColumn)

      End Sub

      ''' <summary>
      ''' The child table is not kept in a field here; it is later found by its name "INTBEAVGART",
      ''' both by the relation and by INTBEAVGART_Row. Overridable, so a subclass can add further
      ''' children.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim _INTBEAVGART As New INTBEAVGARTTable(Me)
      End Sub
#End Region
      ''' <summary>
      ''' Users should call this method to create a DataView object.
      ''' </summary>
      ''' 
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

        ' With no parent row, the view covers the whole table.
        If parentRow Is Nothing Then
          Return New ADRSST06ST01View(Me)
        End If

        ' Each known parent type is tested in turn and handed to the matching constructor
        ' overload. The tests cover both the ADRSST06 parent and this table's own rows, each in
        ' raw-row and row-view form.
        If TypeOf parentRow Is ADRSST06View.ADRSST06RowView Then
          Return New ADRSST06ST01View(CType(parentRow, ADRSST06View.ADRSST06RowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST06View.ADRSST06Table.ADRSST06Row Then
          Return New ADRSST06ST01View(CType(parentRow, ADRSST06View.ADRSST06Table.ADRSST06Row), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST06ST01RowView Then
          Return New ADRSST06ST01View(CType(parentRow, ADRSST06ST01RowView), parentRelation)
        ElseIf TypeOf parentRow Is ADRSST06ST01Table.ADRSST06ST01Row Then
          Return New ADRSST06ST01View(CType(parentRow, ADRSST06ST01Table.ADRSST06ST01Row), parentRelation)
        End If

        ' A parent row of any other type falls through to the base implementation.
        Return MyBase.CreateView(parentRelation, parentRow)
      End Function

      ''' <summary>
      ''' Gives every new row its key before anything can refer to it. Without this, a child created
      ''' by INTBEAVGART_Row would store an empty REFPKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Set Pkey
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Creates and keys a row but does not add it; callers add it themselves, as INTBEAVGART_Row
      ''' does with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New ADRSST06ST01Row(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(ADRSST06ST01Row)
        End Get
      End Property
      ''' <summary>
      ''' LeadAll marks this as the lead table, while INTBEAVGARTTable reports ChildAll.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.LeadAll
        End Get
      End Property


#Region "ADRSST06ST01Row"
      ''' <summary>
      ''' ADRSST06ST01Row.
      ''' </summary>
      Public Class ADRSST06ST01Row
        Inherits ObroFen.Data.ModelRow

        ''' <summary>
        ''' Typed row; each property casts _container to ADRSST06ST01Table to reach its column, so
        ''' the row must belong to that table type.
        ''' </summary>
        Public Sub New(ByVal table As ADRSST06ST01Table)
          MyBase.New(table)
        End Sub

        ''' <summary>
        ''' PKEY is first set by InitRow. Child rows store this value in REFPKEY, so changing it
        ''' after a child exists leaves that child unfound by INTBEAVGART_Row.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return [Get](CType(_container, ADRSST06ST01Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRSST06ST01Table).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return [Get](CType(_container, ADRSST06ST01Table).USERDATZUIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRSST06ST01Table).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return [Get](CType(_container, ADRSST06ST01Table).USERDATAENIDBERColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRSST06ST01Table).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, ADRSST06ST01Table).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRSST06ST01Table).REFPKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEYMAIN As String
          Get
            Return [Get](CType(_container, ADRSST06ST01Table).REFPKEYMAINColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, ADRSST06ST01Table).REFPKEYMAINColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Unlike the other properties, this one is an Integer column.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, ADRSST06ST01Table).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, ADRSST06ST01Table).IDXColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Gets the child row, creating it if needed, so even a read can add a row to the child
        ''' table. If several children share this REFPKEY, the first one in the index is returned.
        ''' Example: with PKEY "k1" and no child, a row with a fresh GUID key and REFPKEY "k1" is
        ''' added and returned; the next read finds that same row through the index.
        ''' </summary>
        Public ReadOnly Property INTBEAVGART_Row As INTBEAVGARTTable.INTBEAVGARTRow
          Get
            Dim efr As ObroFen.Data.Collections.ModelRowCollection
            ' Finds the child table by name. The cast fails if the registered table is not an
            ' INTBEAVGARTTable.
            Dim _INTBEAVGART As INTBEAVGARTTable = CType(GetSafeChildTableProperties("INTBEAVGART"), INTBEAVGARTTable)

            ' Uses an index over REFPKEY alone; Rows(PKEY) gives every child whose REFPKEY equals
            ' this row's key.
            efr = _INTBEAVGART.IndexContainer.GetIndex(New ModelColumn() {_INTBEAVGART.REFPKEYColumn}).Rows(PKEY)
            If efr.Count <> 0 Then Return CType(efr(0), INTBEAVGARTTable.INTBEAVGARTRow)
            Dim newRow As INTBEAVGARTTable.INTBEAVGARTRow = CType(_INTBEAVGART.NewRow, INTBEAVGARTTable.INTBEAVGARTRow)
            ' Replaces the key InitRow gave the new child with a GUID in "N" format, which is 32
            ' hex digits with no hyphens.
            newRow.PKEY = System.Guid.NewGuid.ToString("N")
            newRow.REFPKEY = PKEY
            ' The row is added only after REFPKEY is set, so the index lookup above can find it on
            ' the next access.
            _INTBEAVGART.AddRow(newRow)
            Return newRow
          End Get
        End Property

        ''' <summary>
        ''' The getter returns the child's VALUEDB and goes through INTBEAVGART_Row, so it also
        ''' creates the child if none exists.
        ''' </summary>
        Public Property INTBEAVGART As String
          Get
            Return INTBEAVGART_Row.VALUEDB
          End Get
          Set(ByVal Value As String)
            Dim rc = INTBEAVGART_Row
            ' Writes happen only when Compare.String reports a difference. Example: with VALUEDB
            ' "A", setting "B" stores "B" in both VALUEDB and VALUE and clears VALUE1 to VALUE5;
            ' setting "B" a second time changes nothing, and VALUE1 to VALUE5 keep any values
            ' written since.
            If Not CommonFunctions.Compare.String(rc.VALUEDB, Value) Then
              rc.VALUEDB = Value
              rc.VALUE = Value
              ' VALUE1 to VALUE5 are the columns tagged with a ColFunction in
              ' INTBEAVGARTTable.AddColumns; they are reset so they no longer hold content from
              ' the previous value.
              rc.VALUE1 = Nothing
              rc.VALUE2 = Nothing
              rc.VALUE3 = Nothing
              rc.VALUE4 = Nothing
              rc.VALUE5 = Nothing
            End If
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE. Right after a change through INTBEAVGART this equals VALUEDB,
        ''' until something writes VALUE on its own. Like the getter above, it creates the child row
        ''' if missing.
        ''' </summary>
        Public ReadOnly Property INTBEAVGART_DESC As String
          Get
            Return INTBEAVGART_Row.VALUE
          End Get
        End Property

      End Class
#End Region
    End Class
#End Region

#Region "INTBEAVGARTTable"
    ''' <summary>
    ''' Child table (TableKind ChildAll) holding at most one row per lead row in normal use, linked
    ''' by REFPKEY. It keeps the stored value (VALUEDB), its display value (VALUE) and several
    ''' attached strings.
    ''' </summary>
    Public Class INTBEAVGARTTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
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
      Public ReadOnly VALUE5Column As ModelColumn(Of String)
#End Region

#Region "Constructors"
      ''' <summary>
      ''' Builds the columns only; Clone uses this constructor. Unlike the lead table, neither
      ''' constructor creates child tables.
      ''' </summary>
      Protected Sub New()
        MyBase.New("INTBEAVGART")

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2")
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3")
        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4")
        Me.VALUE5Column = New ModelColumn(Of String)("VALUE5")

        AddColumns()

        ' Init class
        InitClass()
      End Sub

      ''' <summary>
      ''' Constructor used by ADRSST06ST01Table.CreateChildTables, which passes the lead table as
      ''' parent.
      ''' </summary>
      Public Sub New(ByVal parentTable As ADRSST06ST01Table)
        MyBase.New("INTBEAVGART", parentTable)

        Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
        Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
        Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
        Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
        Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
        Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
        Me.VALUE1Column = New ModelColumn(Of String)("VALUE1")
        Me.VALUE2Column = New ModelColumn(Of String)("VALUE2")
        Me.VALUE3Column = New ModelColumn(Of String)("VALUE3")
        Me.VALUE4Column = New ModelColumn(Of String)("VALUE4")
        Me.VALUE5Column = New ModelColumn(Of String)("VALUE5")

        AddColumns()

        ' Init class
        InitClass()
      End Sub
#End Region
#Region "Clone"
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New INTBEAVGARTTable)
      End Function
#End Region

#Region "INIT"

      ''' <summary>
      ''' Registers the thirteen columns in order. Each of VALUE1 to VALUE5 also gets a
      ''' "ColFunction" entry in its ExtendedProperties, set right after that column is added.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
        Me.Columns.Add(Me.VALUE1Column)
        ' Each of the five columns receives a different ColFunction string; these are the same
        ' columns that the lead row's INTBEAVGART setter clears.
        Me.VALUE1Column.ExtendedProperties.Item("ColFunction") = "Rela"
        Me.Columns.Add(Me.VALUE2Column)
        Me.VALUE2Column.ExtendedProperties.Item("ColFunction") = "RelaText"
        Me.Columns.Add(Me.VALUE3Column)
        Me.VALUE3Column.ExtendedProperties.Item("ColFunction") = "SHOWORIGIN"
        Me.Columns.Add(Me.VALUE4Column)
        Me.VALUE4Column.ExtendedProperties.Item("ColFunction") = "SHOWVORGUNTERBEZ"
        Me.Columns.Add(Me.VALUE5Column)
        Me.VALUE5Column.ExtendedProperties.Item("ColFunction") = "SHOWBEZEICHNUNG"
      End Sub

#End Region

      ''' <summary>
      ''' Same key rule as the lead table: every new child row is keyed by its row identifier until
      ''' INTBEAVGART_Row overwrites the key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Set Pkey
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      ''' <summary>
      ''' Like the lead table, this creates and keys a row without adding it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New INTBEAVGARTRow(Me))
      End Function
      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(INTBEAVGARTRow)
        End Get
      End Property
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.ChildAll
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each property casts _container to INTBEAVGARTTable to reach its column.
      ''' </summary>
      Public Class INTBEAVGARTRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructor"
        Public Sub New(ByVal table As INTBEAVGARTTable)
          MyBase.New(table)
        End Sub
#End Region

        Public Property PKEY As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Holds the PKEY of the owning ADRSST06ST01Row; the REFPKEY index used by INTBEAVGART_Row
        ''' is built on this column.
        ''' </summary>
        Public Property REFPKEY As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            [Set](CType(_container, INTBEAVGARTTable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The stored value that ADRSST06ST01Row.INTBEAVGART reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUEDBColumn, value)
          End Set
        End Property

        Public Property VALUE1 As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUE1Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUE1Column, value)
          End Set
        End Property

        Public Property VALUE2 As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUE2Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUE2Column, value)
          End Set
        End Property

        Public Property VALUE3 As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUE3Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUE3Column, value)
          End Set
        End Property

        Public Property VALUE4 As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUE4Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUE4Column, value)
          End Set
        End Property

        Public Property VALUE5 As String
          Get
            Return [Get](CType(_container, INTBEAVGARTTable).VALUE5Column)
          End Get
          Set(ByVal value As String)
            [Set](CType(_container, INTBEAVGARTTable).VALUE5Column, value)
          End Set
        End Property

      End Class


    End Class
#End Region

#Region "Row View Classes"
    ''' <summary>
    ''' ADRSST06ST01View Rows
    ''' </summary>
    Partial Public Class ADRSST06ST01RowView
      Inherits ModelRowView

      ''' <summary>
      ''' The DisplayName "INTBEAVGART_DESC" matches the lead row's INTBEAVGART_DESC property, which
      ''' also reads VALUE. This setter writes the view column directly and does not go through
      ''' ADRSST06ST01Row.INTBEAVGART, so the VALUEDB sync and the clearing of VALUE1 to VALUE5 are
      ''' not part of this path.
      ''' </summary>
      <System.ComponentModel.DisplayName("INTBEAVGART_DESC")>
      Public Property INTBEAVGART_VALUE As String
        Get
          ' Each accessor casts _container to ADRSST06ST01View to reach the column fields, which
          ' are Nothing until that view's CreateColumns has run.
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUEFIC")>
      Public Property INTBEAVGART_VALUEFIC As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEFICColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUEQMODE")>
      Public Property INTBEAVGART_VALUEQMODE As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEQMODEColumn, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUEINFOCONDPARAM")>
      Public Property INTBEAVGART_VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "INTBEAVGART", the name of the lead row's property that reads VALUEDB. A write
      ''' here changes VALUEDB alone and leaves VALUE and VALUE1 to VALUE5 as they were.
      ''' </summary>
      <System.ComponentModel.DisplayName("INTBEAVGART")>
      Public Property INTBEAVGART_VALUEDB As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUEDBColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' VALUE1 to VALUE5 are displayed under their own prefixed names; these are the columns
      ''' carrying a ColFunction tag in the child table.
      ''' </summary>
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUE1")>
      Public Property INTBEAVGART_VALUE1 As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE1Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE1Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUE2")>
      Public Property INTBEAVGART_VALUE2 As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE2Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE2Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUE3")>
      Public Property INTBEAVGART_VALUE3 As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE3Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE3Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUE4")>
      Public Property INTBEAVGART_VALUE4 As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE4Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE4Column, value)
        End Set
      End Property
      <System.ComponentModel.DisplayName("INTBEAVGART_VALUE5")>
      Public Property INTBEAVGART_VALUE5 As String
        Get
          Return [Get](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE5Column)
        End Get
        Set(ByVal value As String)
          [Set](CType(_container, ADRSST06ST01View).INTBEAVGART_VALUE5Column, value)
        End Set
      End Property

    End Class
#End Region

  End Class
End Namespace
