' Models FNCT records, their three kinds of child records and a flat view over them. FNCTTable
' holds the main rows. When it is built for a document, it creates the FNBDBER, FNCOBER and
' FUNCPROFILE child tables and relates its PKEY to each child's REFPKEY. An FNCTRow finds its
' children by looking up its own PKEY in the child table's REFPKEY index, and it creates missing
' child rows when asked to. FNCTView wraps an FNCTTable and exposes selected FNCT and FUNCPROFILE
' columns as view columns, which FNCTRowView rows read and write. CreateColumns expects tables
' named FNCT and FUNCPROFILE to be registered in the view.
Option Strict On
Option Explicit On

Imports ObroFen.Data.ErrorTracking
Imports ObroFen.Exceptions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Structs
Imports System.ComponentModel
Imports ObroFen.Attributes
Imports System.Runtime.CompilerServices

Imports PO7DataClassLibrary.BaseTypes.GS.FNBDBER
Imports PO7DataClassLibrary.BaseTypes.GS.FNCOBER

Namespace BaseTypes.GS.FNCT

  Partial Public Class FNCTView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Table: FNCT"
    ''' <summary>
    ''' Main table of FNCT rows. Its PKEY is the parent key that every child table refers to through
    ''' its REFPKEY column.
    ''' </summary>
    Public Class FNCTTable
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' Primary key column; each child row copies this value into its REFPKEY, so changing it
      ''' after children exist detaches them from the index lookups below.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER")
      Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER")
      Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
      Public ReadOnly CONTEXTColumn As New ModelColumn(Of String)("CONTEXT")

      ''' <summary>
      ''' Builds only the columns, with no child tables or relations; Clone uses it through
      ''' InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FNCT")

        Me.AddColumns()

        Me.InitClass()
      End Sub

#Region "Constructors"
      ''' <summary>
      ''' Standard constructor for model table
      ''' </summary>
      ''' <param name="document">Document to add view to</param>
      ''' <remarks>Applies view to document</remarks>
      Public Sub New(ByVal document As FNCTDocument)
        ' Registers the table with the document, then builds columns, child tables and relations
        ' in that order.
        MyBase.New("FNCT", document)

        Me.AddColumns()

        ' Must run before CreateRelation, because the relations look up each child's REFPKEY
        ' column by table name and fail if the child table has not been created yet.
        CreateChildTables()

        ' Links FNCT.PKEY to each child's REFPKEY; the row properties below rely on the REFPKEY
        ' index of each child table to find the children of one FNCT row.
        Me.CreateRelation("FNCT_FNBDBER", Me.Columns.Column("PKEY"), Me.Column("FNBDBER", "REFPKEY"), True)
        Me.CreateRelation("FNCT_FNCOBER", Me.Columns.Column("PKEY"), Me.Column("FNCOBER", "REFPKEY"), True)
        Me.CreateRelation("FNCT_FUNCPROFILE", Me.Columns.Column("PKEY"), Me.Column("FUNCPROFILE", "REFPKEY"), True)
        Me.InitClass()
      End Sub
#End Region

      ''' <summary>
      ''' Copies are made through the protected constructor, so the clone has the same columns but
      ''' no child tables of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FNCTTable)
      End Function

      ''' <summary>
      ''' Adds the column objects declared above; the row properties read and write through these
      ''' same instances, so they must be the ones added here.
      ''' </summary>
      Protected Sub AddColumns()

        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(USERDATZUIDBERColumn)
        Me.Columns.Add(USERDATAENIDBERColumn)
        Me.Columns.Add(BEZEICHNUNGColumn)
        Me.Columns.Add(CONTEXTColumn)

      End Sub

      ''' <summary>
      ''' Each child table is constructed with this table as its parent, and that constructor call
      ''' is what attaches it. Derived classes may override this to change the set of children, but
      ''' they must still supply FNBDBER, FNCOBER and FUNCPROFILE for the relations.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim ChildTable01 = New FNBDBERView.FNBDBERTable(Me)
        Dim ChildTable02 = New FNCOBERView.FNCOBERTable(Me)
        Dim ChildTable03 = New FUNCPROFILETable(Me)
      End Sub

      ''' <summary>
      ''' Both arguments are ignored; the view is always built over this whole table.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New FNCTView(Me)
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new FNCT row starts with the base class's shared initial key value rather than a
        ' unique one. Assign PKEY before adding children, since children copy PKEY into REFPKEY
        ' and rows with equal keys would share them.
        result(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        ' Creates a typed FNCTRow so that the row properties below can cast their container.
        Return InitRow(New FNCTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FNCTRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Marks this as the top-level data table, in contrast to FUNCPROFILETable, which reports
          ' childTable.
          Return PatConstants.enumTableKind.normalDataTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row. Each property casts _container to FNCTTable, so a row is only valid inside an
      ''' FNCTTable.
      ''' </summary>
      Public Class FNCTRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As FNCTTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            ' Reads through the column object held by the table rather than by name, which keeps
            ' the value type checked as String.
            Return Me.Get(DirectCast(_container, FNCTTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCTTable).PKEYColumn, value)
          End Set
        End Property

        Public Property USERDATZUIDBER As String
          Get
            Return Me.Get(DirectCast(_container, FNCTTable).USERDATZUIDBERColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCTTable).USERDATZUIDBERColumn, value)
          End Set
        End Property

        Public Property USERDATAENIDBER As String
          Get
            Return Me.Get(DirectCast(_container, FNCTTable).USERDATAENIDBERColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCTTable).USERDATAENIDBERColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.Get(DirectCast(_container, FNCTTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCTTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        Public Property CONTEXT As String
          Get
            Return Me.Get(DirectCast(_container, FNCTTable).CONTEXTColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FNCTTable).CONTEXTColumn, value)
          End Set
        End Property

#Region "FNBDBER"
        ''' <summary>
        ''' Default property, so row(i) resolves here. It returns the FNBDBER child at position
        ''' rowIndex among this row's children in index order. With ensureRow it fills the gap with
        ''' new rows; otherwise it returns Nothing when too few exist.
        ''' </summary>
        Default Public ReadOnly Property FNBDBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FNBDBERView.FNBDBERTable.FNBDBERRow
          Get
            Dim table = DirectCast(GetSafeChildTableProperties("FNBDBER"), FNBDBERView.FNBDBERTable)
            ' Children are found through the REFPKEY index keyed by this row's current PKEY, not
            ' by walking the relation.
            Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
            Dim rows = index.Rows(PKEY)

            ' Reading goes by position in the index result; the IDX column is not consulted here.
            If (rows.Count > rowIndex) Then
              Return DirectCast(rows(rowIndex), FNBDBERView.FNBDBERTable.FNBDBERRow)
            ElseIf (ensureRow) Then
              Dim newRow As FNBDBERView.FNBDBERTable.FNBDBERRow
              ' Example: with one existing child and rowIndex 3, the loop adds rows with IDX 1, 2
              ' and 3 and returns the last one; the intermediate rows keep their default values.
              Do
                newRow = DirectCast(table.NewRow, FNBDBERView.FNBDBERTable.FNBDBERRow)
                ' Each new child gets its own key from a fresh GUID in N format, which is 32 hex
                ' digits without hyphens.
                newRow.PKEY = Guid.NewGuid().ToString("N")
                newRow.REFPKEY = PKEY
                ' IDX records the position the row takes, because rows.Count is read before AddRow
                ' appends it.
                newRow.IDX = rows.Count
                table.AddRow(newRow)
              Loop While rows.Count <= rowIndex
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Enumerates all FNBDBER children of this row without creating any; the result is empty
        ''' when there are none.
        ''' </summary>
        Public ReadOnly Property FNBDBER_Rows As IEnumerable(Of FNBDBERView.FNBDBERTable.FNBDBERRow)
          Get
            Dim rt = DirectCast(GetSafeChildTableProperties("FNBDBER"), FNBDBERView.FNBDBERTable)
            Return rt.IndexContainer.GetIndex(rt.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FNBDBERView.FNBDBERTable.FNBDBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Redirects to an <see cref="FNBDBERView"/>
        ''' </summary>
        ''' <param name="index">Row index to get the FNBDBER(int index) property for the parent table.</param>
        Public Property FNBDEl(ByVal index As Integer) As String
          Get
            ' The read never creates rows; a missing child yields Nothing rather than an empty
            ' string.
            Dim tmpRow = FNBDBER_Row(index)
            If Not tmpRow Is Nothing Then
              Return tmpRow.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Writing creates every missing child up to index. Setting FNBDEl(2) on a row with no
            ' children creates three rows, and only the one with IDX 2 gets the value.
            FNBDBER_Row(index, True).VALUEDB = value
          End Set
        End Property
#End Region

#Region "FNCOBER"
        ''' <summary>
        ''' Same lookup and on-demand creation as FNBDBER_Row, applied to the FNCOBER child table;
        ''' this one is not the default property.
        ''' </summary>
        Public ReadOnly Property FNCOBER_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As FNCOBERView.FNCOBERTable.FNCOBERRow
          Get
            Dim table = DirectCast(GetSafeChildTableProperties("FNCOBER"), FNCOBERView.FNCOBERTable)
            Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
            Dim rows = index.Rows(PKEY)

            If (rows.Count > rowIndex) Then
              Return DirectCast(rows(rowIndex), FNCOBERView.FNCOBERTable.FNCOBERRow)
            ElseIf (ensureRow) Then
              Dim newRow As FNCOBERView.FNCOBERTable.FNCOBERRow
              Do
                newRow = DirectCast(table.NewRow, FNCOBERView.FNCOBERTable.FNCOBERRow)
                newRow.PKEY = Guid.NewGuid().ToString("N")
                newRow.REFPKEY = PKEY
                newRow.IDX = rows.Count
                table.AddRow(newRow)
              Loop While rows.Count <= rowIndex
              Return newRow
            Else
              Return Nothing
            End If
          End Get
        End Property

        ''' <summary>
        ''' Enumerates the existing FNCOBER children only; the result is empty when none exist.
        ''' </summary>
        Public ReadOnly Property FNCOBER_Rows As IEnumerable(Of FNCOBERView.FNCOBERTable.FNCOBERRow)
          Get
            Dim rt = DirectCast(GetSafeChildTableProperties("FNCOBER"), FNCOBERView.FNCOBERTable)
            Return rt.IndexContainer.GetIndex(rt.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of FNCOBERView.FNCOBERTable.FNCOBERRow)()
          End Get
        End Property

        ''' <summary>
        ''' Redirects to an <see cref="FNCOBERView"/>
        ''' </summary>
        ''' <param name="index">Row index to get the FNCOEl(int index) property for the parent table.</param>
        Public Property FNCOEl(ByVal index As Integer) As String
          Get
            ' Returns Nothing without creating a row when the position is out of range.
            Dim tmpRow = FNCOBER_Row(index)
            If Not tmpRow Is Nothing Then
              Return tmpRow.VALUEDB
            End If
            Return Nothing
          End Get
          Set(value As String)
            ' Like FNBDEl, this creates any missing FNCOBER rows up to index before storing the
            ' value.
            FNCOBER_Row(index, True).VALUEDB = value
          End Set
        End Property
#End Region

        ''' <summary>
        ''' Single FUNCPROFILE child. Unlike the indexed children, this getter creates the row
        ''' whenever none exists, so even a read can add a row to the table.
        ''' </summary>
        Public ReadOnly Property FUNCPROFILE_Row As FUNCPROFILETable.FUNCPROFILERow
          Get
            Dim table = DirectCast(GetSafeChildTableProperties("FUNCPROFILE"), FUNCPROFILETable)
            Dim index = table.IndexContainer.GetIndex(table.REFPKEYColumn)
            Dim rows = index.Rows(PKEY)

            ' When several children share this REFPKEY, only the first in index order is used.
            If (rows.Count <> 0) Then
              Return DirectCast(rows(0), FUNCPROFILETable.FUNCPROFILERow)
            Else
              Dim newRow = DirectCast(table.NewRow, FUNCPROFILETable.FUNCPROFILERow)
              ' Replaces the RowIdentifier key that FUNCPROFILETable.InitRow assigned with a fresh
              ' GUID.
              newRow.PKEY = Guid.NewGuid().ToString("N")
              newRow.REFPKEY = PKEY
              table.AddRow(newRow)
              Return newRow
            End If
          End Get
        End Property

        ''' <summary>
        ''' Stored as VALUEDB of the FUNCPROFILE child; reading it creates that child if it is
        ''' missing.
        ''' </summary>
        Public Property FUNCPROFILE As String
          Get
            Return FUNCPROFILE_Row.VALUEDB
          End Get
          Set(value As String)
            ' The With block fetches the child row once, so both assignments go to the same row.
            With FUNCPROFILE_Row
              ' Writes only when the value differs, and then sets VALUE to the same raw value. A
              ' description stored in VALUE earlier is therefore overwritten on any real change.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE from the FUNCPROFILE child and, like the property above, creates that row if
        ''' none exists.
        ''' </summary>
        Public ReadOnly Property FUNCPROFILE_DESC As String
          Get
            Return FUNCPROFILE_Row.VALUE
          End Get
        End Property

      End Class

    End Class
#End Region

#Region "Table: FUNCPROFILE"
    ''' <summary>
    ''' Child table holding at most the one FUNCPROFILE row per FNCT row that the parent's accessors
    ''' use. Rows are linked to their parent through REFPKEY.
    ''' </summary>
    Public Class FUNCPROFILETable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
      Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

      ''' <summary>
      ''' Protected constructor, used only by Clone, which builds columns without attaching to a
      ''' parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("FUNCPROFILE")

        Me.AddColumns()

        Me.InitClass()
      End Sub

#Region "Constructors"
      ''' <summary>
      ''' Standard constructor for model table
      ''' </summary>
      ''' <param name="parentTable">Parent table</param>
      ''' <remarks>Cascading view creation</remarks>
      Public Sub New(ByVal parentTable As FNCTTable)
        ' Attaches to the parent FNCT table; the parent's constructor creates the relation after
        ' this returns.
        MyBase.New("FUNCPROFILE", parentTable)

        Me.AddColumns()

        Me.InitClass()
      End Sub
#End Region

      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New FUNCPROFILETable)
      End Function

      Protected Sub AddColumns()

        Me.Columns.Add(PKEYColumn)
        Me.Columns.Add(REFPKEYColumn)
        Me.Columns.Add(IDXColumn)
        Me.Columns.Add(VALUEColumn)
        Me.Columns.Add(VALUEFICColumn)
        Me.Columns.Add(VALUEQMODEColumn)
        Me.Columns.Add(VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(VALUEDBColumn)

      End Sub

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Unlike FNCTTable, each new row gets its own RowIdentifier as the key, so child keys are
        ' distinct even before FUNCPROFILE_Row replaces them with GUIDs.
        result(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FUNCPROFILERow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FUNCPROFILERow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reported as a child table, so it is reached through the FNCT relations rather than on
          ' its own.
          Return PatConstants.enumTableKind.childTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row; each property casts _container to FUNCPROFILETable, so the row must belong to
      ''' one.
      ''' </summary>
      Public Class FUNCPROFILERow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As FUNCPROFILETable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(DirectCast(_container, FUNCPROFILETable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.Get(DirectCast(_container, FUNCPROFILETable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(DirectCast(_container, FUNCPROFILETable).VALUEDBColumn, value)
          End Set
        End Property
      End Class

    End Class

#End Region

    ''' <summary>
    ''' View columns, each wrapping one column of the FNCT or FUNCPROFILE table; they are assigned
    ''' in CreateColumns and are Nothing before it runs.
    ''' </summary>
    Protected _FNCT_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _FNCT_CONTEXTColumn As ModelColumn(Of String, String)
    Protected _FNCT_PKEYColumn As ModelColumn(Of String, String)
    Protected _FUNCPROFILE_VALUEColumn As ModelColumn(Of String, String)
    Protected _FUNCPROFILE_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _FUNCPROFILE_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FUNCPROFILE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FUNCPROFILE_VALUEQMODEColumn As ModelColumn(Of String, String)

#Region "Constructors"
    ''' <summary>
    ''' Standard constructor for model view
    ''' </summary>
    ''' <param name="document">Document to add view to</param>
    ''' <remarks>Applies view to document</remarks>
    Public Sub New(ByVal document As FNCTDocument)
      ' Builds a fresh FNCTTable for the document, complete with child tables and relations, and
      ' wraps it.
      Me.New(New FNCTTable(document))
    End Sub

    ''' <summary>
    ''' Constructor for view from table (no relations active)
    ''' </summary>
    ''' <param name="mt">Table for view</param>
    ''' <remarks>No additional functionality. Use normal table operations instead</remarks>
    Public Sub New(ByVal mt As FNCTTable)
      ' Wraps an existing table under the view name FNCT.
      MyBase.New("FNCT", mt)
    End Sub

    ''' <summary>
    ''' Constructor for view from relation
    ''' </summary>
    ''' <param name="parentRow">Row of parent view</param>
    ''' <param name="relation">Relation for new view</param>
    ''' <remarks>Creates a new table and view if not happened before for the relation</remarks>
    Public Sub New(ByVal parentRow As FNCTRowView, ByVal relation As ModelRelation)
      ' Builds the view from a row of a parent view and the relation to follow.
      MyBase.New("FNCT", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FNCTTable.FNCTRow, ByVal relation As ModelRelation)
      MyBase.New("FNCT", parentRow, relation)
    End Sub
#End Region

    Protected Overrides Sub CreateColumns()
      ' Both casts fail if the named tables are missing or of another type, so the view can only
      ' be built where FNCT and FUNCPROFILE are registered.
      Dim t_FNCT = DirectCast(_tables.Value("FNCT"), FNCTTable)
      Dim t_FUNCPROFILE = DirectCast(_tables.Value("FUNCPROFILE"), FUNCPROFILETable)


      ' Every view column is named table_column and points at the matching table column object, so
      ' reads and writes through the view go to that table.
      _FNCT_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FNCT_BEZEICHNUNG", t_FNCT.BEZEICHNUNGColumn, Nothing, Nothing)
      Me.Columns.Add(_FNCT_BEZEICHNUNGColumn)
      _FNCT_CONTEXTColumn = New ModelColumn(Of String, String)("FNCT_CONTEXT", t_FNCT.CONTEXTColumn, Nothing, Nothing)
      Me.Columns.Add(_FNCT_CONTEXTColumn)
      _FNCT_PKEYColumn = New ModelColumn(Of String, String)("FNCT_PKEY", t_FNCT.PKEYColumn, Nothing, Nothing)
      Me.Columns.Add(_FNCT_PKEYColumn)
      _FUNCPROFILE_VALUEColumn = New ModelColumn(Of String, String)("FUNCPROFILE_VALUE", t_FUNCPROFILE.VALUEColumn, Nothing, Nothing)
      Me.Columns.Add(_FUNCPROFILE_VALUEColumn)
      _FUNCPROFILE_VALUEDBColumn = New ModelColumn(Of String, String)("FUNCPROFILE_VALUEDB", t_FUNCPROFILE.VALUEDBColumn, Nothing, Nothing)
      Me.Columns.Add(_FUNCPROFILE_VALUEDBColumn)
      _FUNCPROFILE_VALUEFICColumn = New ModelColumn(Of String, String)("FUNCPROFILE_VALUEFIC", t_FUNCPROFILE.VALUEFICColumn, Nothing, Nothing)
      Me.Columns.Add(_FUNCPROFILE_VALUEFICColumn)
      _FUNCPROFILE_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FUNCPROFILE_VALUEINFOCONDPARAM", t_FUNCPROFILE.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
      Me.Columns.Add(_FUNCPROFILE_VALUEINFOCONDPARAMColumn)
      _FUNCPROFILE_VALUEQMODEColumn = New ModelColumn(Of String, String)("FUNCPROFILE_VALUEQMODE", t_FUNCPROFILE.VALUEQMODEColumn, Nothing, Nothing)
      Me.Columns.Add(_FUNCPROFILE_VALUEQMODEColumn)
    End Sub

    Public ReadOnly Property FNCT_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _FNCT_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property FNCT_CONTEXTColumn As ModelColumn(Of String, String)
      Get
        Return _FNCT_CONTEXTColumn
      End Get
    End Property

    Public ReadOnly Property FNCT_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _FNCT_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property FUNCPROFILE_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _FUNCPROFILE_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property FUNCPROFILE_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _FUNCPROFILE_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property FUNCPROFILE_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _FUNCPROFILE_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property FUNCPROFILE_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _FUNCPROFILE_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property FUNCPROFILE_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _FUNCPROFILE_VALUEQMODEColumn
      End Get
    End Property

#Region "Row/Table Creation"
    ''' <summary>
    ''' Wraps each inner table row in an FNCTRowView. The cast requires the inner row to be an
    ''' FNCTRow.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New FNCTRowView(Me, DirectCast(innerRow, FNCTTable.FNCTRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
      Get
        Return GetType(FNCTRowView)
      End Get
    End Property

#End Region


    Partial Public Class FNCTRowView
      Inherits ModelRowView


      ''' <summary>
      ''' DisplayName sets the name that System.ComponentModel property descriptors report, for
      ''' example as a grid column header.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property FNCT_BEZEICHNUNG() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FNCT_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FNCT_BEZEICHNUNGColumn, value)
        End Set
      End Property


      <DisplayName("CONTEXT")>
      Public Property FNCT_CONTEXT() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FNCT_CONTEXTColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FNCT_CONTEXTColumn, value)
        End Set
      End Property


      <DisplayName("PKEY")>
      Public Property FNCT_PKEY() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FNCT_PKEYColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FNCT_PKEYColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as FUNCPROFILE_DESC, matching FNCTRow.FUNCPROFILE_DESC, which also returns the
      ''' FUNCPROFILE VALUE column.
      ''' </summary>
      <DisplayName("FUNCPROFILE_DESC")>
      Public Property FUNCPROFILE_VALUE() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FUNCPROFILE_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FUNCPROFILE_VALUEColumn, value)
        End Set
      End Property


      ''' <summary>
      ''' Shown as FUNCPROFILE, matching FNCTRow.FUNCPROFILE. Setting it writes only VALUEDB through
      ''' the view column, without the comparison and the extra VALUE assignment that the FNCTRow
      ''' setter performs.
      ''' </summary>
      <DisplayName("FUNCPROFILE")>
      Public Property FUNCPROFILE_VALUEDB() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FUNCPROFILE_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FUNCPROFILE_VALUEDBColumn, value)
        End Set
      End Property


      <DisplayName("FUNCPROFILE_VALUEFIC")>
      Public Property FUNCPROFILE_VALUEFIC() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FUNCPROFILE_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FUNCPROFILE_VALUEFICColumn, value)
        End Set
      End Property


      <DisplayName("FUNCPROFILE_VALUEINFOCONDPARAM")>
      Public Property FUNCPROFILE_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FUNCPROFILE_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FUNCPROFILE_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property


      <DisplayName("FUNCPROFILE_VALUEQMODE")>
      Public Property FUNCPROFILE_VALUEQMODE() As String
        Get
          Return Me.Get(DirectCast(_container, FNCTView).FUNCPROFILE_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](DirectCast(_container, FNCTView).FUNCPROFILE_VALUEQMODEColumn, value)
        End Set
      End Property

    End Class

  End Class


End Namespace
