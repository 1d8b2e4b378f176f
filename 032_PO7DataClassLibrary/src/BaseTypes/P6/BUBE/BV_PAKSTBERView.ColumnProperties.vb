' Exposes a business view over a three-column table (key, parent reference, index) with ten child
' tables, each joined back by its REFPKEY. The view hands out typed column objects and wraps each
' inner row in a BV_PAKSTBERRowView. The nested table builds its columns, then its child tables,
' then one relation per child, and finally calls InitClass. The nested row finds or creates its
' single row in each child table, and for most children offers string properties that read VALUEDB
' and write both VALUEDB and VALUE.
#Region "Imports"

Imports System.Linq
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

#End Region 'Imports

Namespace BaseTypes.P6.BUBE
Partial Public Class BV_PAKSTBERView
  Inherits ObroFen.Data.Specialized.ModelView

#Region "Column Properties"

  ''' <summary>
  ''' Each of these read-only properties returns a stored column object without computing anything.
  ''' There are fifty of them: one group of five (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM,
  ''' VALUEDB) for each of the ten child tables that the table constructor creates.
  ''' </summary>
  Public ReadOnly Property PAKTOSOLLBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOSOLLBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOSOLLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOSOLLBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOSOLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOSOLLBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOSOLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOSOLLBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  ''' <summary>
  ''' VALUEDB is the column the row's pass-through properties read and compare against, and the
  ''' setter writes it together with VALUE.
  ''' </summary>
  Public ReadOnly Property PAKTOSOLLBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOSOLLBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Same five-column group as above, here for the PAKTOHABENBER child table.
  ''' </summary>
  Public ReadOnly Property PAKTOHABENBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOHABENBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOHABENBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOHABENBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOHABENBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOHABENBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOHABENBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOHABENBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAKTOHABENBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAKTOHABENBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PABUBRUTTOBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PABUBRUTTOBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PABUBRUTTOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PABUBRUTTOBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PABUBRUTTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PABUBRUTTOBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PABUBRUTTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PABUBRUTTOBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PABUBRUTTOBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PABUBRUTTOBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTSLBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTSLBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTSLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTSLBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTSLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTSLBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTSLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTSLBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTSLBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTSLBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTBETRAGBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTBETRAGBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTBETRAGBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTBETRAGBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTBETRAGBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTBETRAGBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTBETRAGBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTBETRAGBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTBETRAGBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Group for PAUSTKENSHBER. The row exposes PAUSTKENSHBER_Row for this child.
  ''' </summary>
  Public ReadOnly Property PAUSTKENSHBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKENSHBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKENSHBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKENSHBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKENSHBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKENSHBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKENSHBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKENSHBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKENSHBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKENSHBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKTONRBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKTONRBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKTONRBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKTONRBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKTONRBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKTONRBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKTONRBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKTONRBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAUSTKTONRBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAUSTKTONRBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTSOLLBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTSOLLBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTSOLLBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTSOLLBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTSOLLBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTSOLLBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTSOLLBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTSOLLBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTSOLLBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTSOLLBER_VALUEDBColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTHABENBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTHABENBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTHABENBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTHABENBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTHABENBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTHABENBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTHABENBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTHABENBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PAKSTHABENBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PAKSTHABENBER_VALUEDBColumn
    End Get
  End Property

  ''' <summary>
  ''' Last group, for PABUNETTOBER. The order of the ten groups matches the order of
  ''' CreateChildTables and the relation calls.
  ''' </summary>
  Public ReadOnly Property PABUNETTOBER_VALUEColumn As ModelColumn(Of String, String)
    Get
      Return _PABUNETTOBER_VALUEColumn
    End Get
  End Property

  Public ReadOnly Property PABUNETTOBER_VALUEFICColumn As ModelColumn(Of String, String)
    Get
      Return _PABUNETTOBER_VALUEFICColumn
    End Get
  End Property

  Public ReadOnly Property PABUNETTOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
    Get
      Return _PABUNETTOBER_VALUEQMODEColumn
    End Get
  End Property

  Public ReadOnly Property PABUNETTOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Get
      Return _PABUNETTOBER_VALUEINFOCONDPARAMColumn
    End Get
  End Property

  Public ReadOnly Property PABUNETTOBER_VALUEDBColumn As ModelColumn(Of String, String)
    Get
      Return _PABUNETTOBER_VALUEDBColumn
    End Get
  End Property

#End Region 'Column Properties

#Region "Methods"

  ''' <summary>
  ''' Wraps an inner table row in a row view bound to this view. The DirectCast throws
  ''' InvalidCastException for any row that is not a BV_PAKSTBERRow, so this view only accepts rows
  ''' of its own table type.
  ''' </summary>
  Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
    Return New BV_PAKSTBERRowView(Me, DirectCast(innerRow, BV_PAKSTBERTable.BV_PAKSTBERRow))
  End Function

#End Region 'Methods

#Region "Properties"

  ''' <summary>
  ''' Reports the wrapper type that NewRow builds. The nested table's RowType reports the inner
  ''' BV_PAKSTBERRow instead.
  ''' </summary>
  Public Overrides ReadOnly Property RowType As Type
    Get
      Return GetType(BV_PAKSTBERRowView)
    End Get
  End Property

#End Region 'Properties

#Region "BV_PAKSTBERTable"

  Partial Public Class BV_PAKSTBERTable
    Inherits ObroFen.Data.Specialized.ModelTable

#Region "Fields"

    ''' <summary>
    ''' The only column flagged IsPKey. InitRow fills it through PrimaryKeyColumn, and every child
    ''' relation uses it as the parent side.
    ''' </summary>
    Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
    Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
    ''' <summary>
    ''' Integer column with a default of 0. PKEY and REFPKEY default to Nothing.
    ''' </summary>
    Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

#End Region 'Fields

#Region "Constructors"

    ''' <summary>
    ''' Used by Clone. It adds the three columns and calls InitClass but creates no child tables or
    ''' relations. Anything more a clone gets must come from InitClone.
    ''' </summary>
    Protected Sub New()
      MyBase.New("BV_PAKSTBER")

      Call AddColumns()

      ' InitClass runs last in both constructors, after the columns (and, in the parent-aware
      ' constructor, the child relations) are in place.
      Call InitClass()
    End Sub

    ''' <summary>
    ''' The parent-aware constructor attaches this table under a BUBE table. The order matters:
    ''' columns first, then child tables, then relations, because each relation looks up a column
    ''' inside a child table by name.
    ''' </summary>
    Public Sub New(ByVal parentTable As BUBEView.BUBETable)
      MyBase.New("BV_PAKSTBER",
                 parentTable)

      Call AddColumns()
      Call CreateChildTables()
      ' Links this table's PKEY to the child's REFPKEY. For example, a row with PKEY "a1" relates
      ' to the PAKTOSOLLBER rows whose REFPKEY is "a1". All ten calls pass True as the last
      ' argument and follow the naming pattern "BV_PAKSTBER_" plus the child name.
      Call CreateRelation("BV_PAKSTBER_PAKTOSOLLBER", Columns.Column("PKEY"), Me.Column("PAKTOSOLLBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAKTOHABENBER", Columns.Column("PKEY"), Me.Column("PAKTOHABENBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PABUBRUTTOBER", Columns.Column("PKEY"), Me.Column("PABUBRUTTOBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAUSTSLBER", Columns.Column("PKEY"), Me.Column("PAUSTSLBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAUSTBETRAGBER", Columns.Column("PKEY"), Me.Column("PAUSTBETRAGBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAUSTKENSHBER", Columns.Column("PKEY"), Me.Column("PAUSTKENSHBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAUSTKTONRBER", Columns.Column("PKEY"), Me.Column("PAUSTKTONRBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAKSTSOLLBER", Columns.Column("PKEY"), Me.Column("PAKSTSOLLBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PAKSTHABENBER", Columns.Column("PKEY"), Me.Column("PAKSTHABENBER", "REFPKEY"), True)
      Call CreateRelation("BV_PAKSTBER_PABUNETTOBER", Columns.Column("PKEY"), Me.Column("PABUNETTOBER", "REFPKEY"), True)
      Call InitClass()
    End Sub

#End Region 'Constructors

#Region "Methods"

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      ' Builds the clone from the protected constructor, so it skips the parent table and child
      ' setup, then lets InitClone carry over whatever the base copies.
      Return InitClone(New BV_PAKSTBERTable())

    End Function

    ''' <summary>
    ''' Adding in this order fixes the column positions as PKEY, REFPKEY, IDX.
    ''' </summary>
    Protected Sub AddColumns()
      Columns.Add(PKEYColumn)
      Columns.Add(REFPKEYColumn)
      Columns.Add(IDXColumn)
    End Sub

    ''' <summary>
    ''' CreateChildTables
    ''' </summary>
    Protected Overridable Sub CreateChildTables()
      ' The new tables are held only in locals that are discarded. Whatever link they have to this
      ' table comes from their constructors receiving Me. The relation calls in the constructor
      ' rely on these tables already existing.
      Dim paktosollberTable As New PAKTOSOLLBERTable(Me)
      Dim paktohabenberTable As New PAKTOHABENBERTable(Me)
      Dim pabubruttoberTable As New PABUBRUTTOBERTable(Me)
      Dim paustslberTable As New PAUSTSLBERTable(Me)
      Dim paustbetragberTable As New PAUSTBETRAGBERTable(Me)
      Dim paustkenshberTable As New PAUSTKENSHBERTable(Me)
      Dim paustktonrberTable As New PAUSTKTONRBERTable(Me)
      Dim pakstsollberTable As New PAKSTSOLLBERTable(Me)
      Dim paksthabenberTable As New PAKSTHABENBERTable(Me)
      Dim pabunettoberTable As New PABUNETTOBERTable(Me)

    End Sub

    ''' <summary>
    ''' CreateView
    ''' </summary>
    Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation,
                                         ByVal parentRow As ObroFen.Data.ModelRowBase) _
      As ObroFen.Data.ModelView

      ' Picks the view constructor overload that matches the parent's concrete type. With no
      ' parent row the view is unparented. Row views and inner rows of both BUBE and this table
      ' are recognised, so a view can also hang under a row of this same table. Any other type
      ' falls through to the base implementation.
      If parentRow Is Nothing Then
        Return New BV_PAKSTBERView(Me)
      ElseIf TypeOf (parentRow) Is BUBEView.BUBERowView Then
        Return New BV_PAKSTBERView(DirectCast(parentRow, BUBEView.BUBERowView), parentRelation)
      ElseIf TypeOf (parentRow) Is BUBEView.BUBETable.BUBERow Then
        Return New BV_PAKSTBERView(DirectCast(parentRow, BUBEView.BUBETable.BUBERow), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_PAKSTBERRowView Then
        Return New BV_PAKSTBERView(DirectCast(parentRow, BV_PAKSTBERRowView), parentRelation)
      ElseIf TypeOf (parentRow) Is BV_PAKSTBERTable.BV_PAKSTBERRow Then
        Return New BV_PAKSTBERView(DirectCast(parentRow, BV_PAKSTBERTable.BV_PAKSTBERRow), parentRelation)
      Else
        Return MyBase.CreateView(parentRelation, parentRow)
      End If
    End Function

    Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      ' Gives each new row its row identifier as primary key (PKEY, the column flagged IsPKey)
      ' before it is returned. The child-row getters search child tables by this PKEY, so a row
      ' needs it before those getters are used.
      result.Item(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      ' Creates and initialises the row but does not add it to the table. Callers such as the
      ' child-row getters call AddRow themselves.
      Return InitRow(New BV_PAKSTBERRow(Me))
    End Function

#End Region 'Methods

#Region "Properties"

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(BV_PAKSTBERRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        ' Marks this table as a business view for code that branches on
        ' PatConstants.enumTableKind.
        Return PatConstants.enumTableKind.BusinessView
      End Get
    End Property

#End Region 'Properties

#Region "BV_PAKSTBERRow"

    Partial Public Class BV_PAKSTBERRow
      Inherits ObroFen.Data.ModelRow

#Region "Constructors"

      ''' <summary>
      ''' The row keeps the table as its container. Every typed property below casts that container
      ''' back to BV_PAKSTBERTable to reach its column objects.
      ''' </summary>
      Public Sub New(ByVal table As BV_PAKSTBERTable)
        MyBase.New(table)

      End Sub

#End Region 'Constructors

#Region "Properties"

      ''' <summary>Property PKEY </summary>
      Public Property PKEY() As String
        Get
          ' The DirectCast fails if the row's container is not a BV_PAKSTBERTable. Every typed
          ' getter and setter in this row depends on that.
          Return Me.Get(DirectCast(_container, BV_PAKSTBERTable).PKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BV_PAKSTBERTable).PKEYColumn, value)
        End Set
      End Property

      ''' <summary>Property REFPKEY </summary>
      Public Property REFPKEY() As String
        Get
          Return Me.Get(DirectCast(_container, BV_PAKSTBERTable).REFPKEYColumn)
        End Get
        Set(value As String)
          Me.Set(DirectCast(_container, BV_PAKSTBERTable).REFPKEYColumn, value)
        End Set
      End Property

      ''' <summary>Property IDX </summary>
      Public Property IDX() As Integer
        Get
          Return Me.Get(DirectCast(_container, BV_PAKSTBERTable).IDXColumn)
        End Get
        Set(value As Integer)
          Me.Set(DirectCast(_container, BV_PAKSTBERTable).IDXColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Get-or-create lookup. It searches the child table's REFPKEY index for this row's PKEY and
      ''' returns the first match, ignoring any further matches. With no match it creates a child
      ''' row, gives it a new GUID key, points its REFPKEY at this row and adds it. Reading this
      ''' property can therefore change the child table.
      ''' </summary>
      Public ReadOnly Property PAKTOSOLLBER_Row As PAKTOSOLLBERTable.PAKTOSOLLBERRow
        Get
          Dim table As PAKTOSOLLBERTable = GetSafeChildTableProperties("PAKTOSOLLBER")

          Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
          Dim result As PAKTOSOLLBERTable.PAKTOSOLLBERRow

          ' The count converts to Boolean, so any nonzero count (one or more matches) takes the
          ' existing-row branch.
          If selectedRows.Count Then
            result = DirectCast(selectedRows(0), PAKTOSOLLBERTable.PAKTOSOLLBERRow)
          Else
            result = DirectCast(table.NewRow(), PAKTOSOLLBERTable.PAKTOSOLLBERRow)
            ' The "N" format gives 32 hex digits without hyphens, so every created child gets a
            ' unique key string.
            result.PKEY = System.Guid.NewGuid.ToString("N")
            ' Setting REFPKEY to this row's PKEY puts the new child under the PKEY-to-REFPKEY
            ' relation. A later read of this property then finds it through the index instead of
            ' creating another.
            result.REFPKEY = PKEY

            table.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' The getter goes through PAKTOSOLLBER_Row, so even a plain read creates the child row if it
      ''' is missing. The setter writes only when Compare.String reports a difference. It then
      ''' writes the same value to both VALUEDB and VALUE, so setting "X" makes both PAKTOSOLL and
      ''' PAKTOSOLL_DESC return "X" until VALUE is changed elsewhere.
      ''' </summary>
      Public Property PAKTOSOLL() As String
        Get
          Return PAKTOSOLLBER_Row.VALUEDB
        End Get

        Set(value As String)
          Dim childRow As PAKTOSOLLBERTable.PAKTOSOLLBERRow = PAKTOSOLLBER_Row

          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
            childRow.VALUEDB = value
            childRow.VALUE = value
          End If
        End Set
      End Property
      ''' <summary>
      ''' Reads VALUE rather than VALUEDB. The two differ only if VALUE is written by some other
      ''' path after the last set of PAKTOSOLL.
      ''' </summary>
      Public ReadOnly Property PAKTOSOLL_DESC() As String
        Get
          Return PAKTOSOLLBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create lookup as PAKTOSOLLBER_Row, against the PAKTOHABENBER child table and
      ''' its REFPKEY index.
      ''' </summary>
      Public ReadOnly Property PAKTOHABENBER_Row As PAKTOHABENBERTable.PAKTOHABENBERRow
        Get
          Dim table As PAKTOHABENBERTable = GetSafeChildTableProperties("PAKTOHABENBER")

          Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
          Dim result As PAKTOHABENBERTable.PAKTOHABENBERRow

          If selectedRows.Count Then
            result = DirectCast(selectedRows(0), PAKTOHABENBERTable.PAKTOHABENBERRow)
          Else
            result = DirectCast(table.NewRow(), PAKTOHABENBERTable.PAKTOHABENBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY

            table.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Same read-VALUEDB and compare-then-write-both pattern as PAKTOSOLL, for the PAKTOHABENBER
      ''' child row.
      ''' </summary>
      Public Property PAKTOHABEN() As String
        Get
          Return PAKTOHABENBER_Row.VALUEDB
        End Get

        Set(value As String)
          Dim childRow As PAKTOHABENBERTable.PAKTOHABENBERRow = PAKTOHABENBER_Row

          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
            childRow.VALUEDB = value
            childRow.VALUE = value
          End If
        End Set
      End Property
      Public ReadOnly Property PAKTOHABEN_DESC() As String
        Get
          Return PAKTOHABENBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create lookup, against the PABUBRUTTOBER child table.
      ''' </summary>
      Public ReadOnly Property PABUBRUTTOBER_Row As PABUBRUTTOBERTable.PABUBRUTTOBERRow
        Get
          Dim table As PABUBRUTTOBERTable = GetSafeChildTableProperties("PABUBRUTTOBER")

          Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
          Dim result As PABUBRUTTOBERTable.PABUBRUTTOBERRow

          If selectedRows.Count Then
            result = DirectCast(selectedRows(0), PABUBRUTTOBERTable.PABUBRUTTOBERRow)
          Else
            result = DirectCast(table.NewRow(), PABUBRUTTOBERTable.PABUBRUTTOBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY

            table.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Reads VALUEDB of the PABUBRUTTOBER child. An unchanged value, as judged by Compare.String,
      ''' leaves both columns untouched.
      ''' </summary>
      Public Property PABUBRUTTO() As String
        Get
          Return PABUBRUTTOBER_Row.VALUEDB
        End Get

        Set(value As String)
          Dim childRow As PABUBRUTTOBERTable.PABUBRUTTOBERRow = PABUBRUTTOBER_Row

          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
            childRow.VALUEDB = value
            childRow.VALUE = value
          End If
        End Set
      End Property
      Public ReadOnly Property PABUBRUTTO_DESC() As String
        Get
          Return PABUBRUTTOBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create lookup, against the PAUSTSLBER child table.
      ''' </summary>
      Public ReadOnly Property PAUSTSLBER_Row As PAUSTSLBERTable.PAUSTSLBERRow
        Get
          Dim table As PAUSTSLBERTable = GetSafeChildTableProperties("PAUSTSLBER")

          Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
          Dim result As PAUSTSLBERTable.PAUSTSLBERRow

          If selectedRows.Count Then
            result = DirectCast(selectedRows(0), PAUSTSLBERTable.PAUSTSLBERRow)
          Else
            result = DirectCast(table.NewRow(), PAUSTSLBERTable.PAUSTSLBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY

            table.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Pass-through to the PAUSTSLBER child's VALUEDB. Writes also copy the value into VALUE,
      ''' which PAUSTSL_DESC returns.
      ''' </summary>
      Public Property PAUSTSL() As String
        Get
          Return PAUSTSLBER_Row.VALUEDB
        End Get

        Set(value As String)
          Dim childRow As PAUSTSLBERTable.PAUSTSLBERRow = PAUSTSLBER_Row

          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
            childRow.VALUEDB = value
            childRow.VALUE = value
          End If
        End Set
      End Property
      Public ReadOnly Property PAUSTSL_DESC() As String
        Get
          Return PAUSTSLBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create lookup, against the PAUSTBETRAGBER child table.
      ''' </summary>
      Public ReadOnly Property PAUSTBETRAGBER_Row As PAUSTBETRAGBERTable.PAUSTBETRAGBERRow
        Get
          Dim table As PAUSTBETRAGBERTable = GetSafeChildTableProperties("PAUSTBETRAGBER")

          Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
          Dim result As PAUSTBETRAGBERTable.PAUSTBETRAGBERRow

          If selectedRows.Count Then
            result = DirectCast(selectedRows(0), PAUSTBETRAGBERTable.PAUSTBETRAGBERRow)
          Else
            result = DirectCast(table.NewRow(), PAUSTBETRAGBERTable.PAUSTBETRAGBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY

            table.AddRow(result)
          End If

          Return result
        End Get
      End Property

      ''' <summary>
      ''' Pass-through to the PAUSTBETRAGBER child's VALUEDB, held as a string like every other
      ''' value here. The setter copies the same string into VALUE.
      ''' </summary>
      Public Property PAUSTBETRAG() As String
        Get
          Return PAUSTBETRAGBER_Row.VALUEDB
        End Get

        Set(value As String)
          Dim childRow As PAUSTBETRAGBERTable.PAUSTBETRAGBERRow = PAUSTBETRAGBER_Row

          If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(childRow.VALUEDB, value) Then
            childRow.VALUEDB = value
            childRow.VALUE = value
          End If
        End Set
      End Property
      Public ReadOnly Property PAUSTBETRAG_DESC() As String
        Get
          Return PAUSTBETRAGBER_Row.VALUE
        End Get
      End Property

      ''' <summary>
      ''' Same get-or-create lookup, against the PAUSTKENSHBER child table.
      ''' </summary>
      Public ReadOnly Property PAUSTKENSHBER_Row As PAUSTKENSHBERTable.PAUSTKENSHBERRow
        Get
          Dim table As PAUSTKENSHBERTable = GetSafeChildTableProperties("PAUSTKENSHBER")

          Dim selectedRows As ObroFen.Data.Collections.ModelRowCollection = table.IndexContainer.GetIndex(table.REFPKEYColumn).Rows(PKEY)
          Dim result As PAUSTKENSHBERTable.PAUSTKENSHBERRow

          If selectedRows.Count Then
            result = DirectCast(selectedRows(0), PAUSTKENSHBERTable.PAUSTKENSHBERRow)
          Else
            result = DirectCast(table.NewRow(), PAUSTKENSHBERTable.PAUSTKENSHBERRow)
            result.PKEY = System.Guid.NewGuid.ToString("N")
            result.REFPKEY = PKEY

            table.AddRow(result)
          End If

          ' The returned row is always in the child table, either as the first indexed match or as
          ' the row just added.
          Return result
        End Get
      End Property

#End Region 'Properties

    End Class 'BV_PAKSTBERRow

#End Region 'BV_PAKSTBERRow

  End Class 'BV_PAKSTBERTable

#End Region 'BV_PAKSTBERTable

End Class 'BV_PAKSTBERView
End Namespace
