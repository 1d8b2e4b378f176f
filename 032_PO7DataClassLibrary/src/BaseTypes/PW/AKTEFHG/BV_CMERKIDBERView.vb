' Defines a hierarchy view over a record table keyed by PKEY, with two detail tables, CMERKIDBER
' and CMERKDTIDBER, each linked back to that table through REFPKEY. BV_CMERKIDBERTable builds its
' own three columns, then creates both detail tables beneath itself, then relates its PKEY to each
' detail table's REFPKEY. BV_CMERKIDBERView maps the ten string columns of each detail table into
' twenty prefixed view columns, and BV_CMERKIDBERRowView exposes those as properties. The typed
' parent row reaches its detail data lazily: reading CMERKIDBER_Row or CMERKDTIDBER_Row returns
' the first detail row whose REFPKEY equals the row's PKEY, and creates and adds one if none
' exists. In all three tables, InitRow copies the row identifier into the primary key, so PKEY is
' set as soon as NewRow returns.
Imports System.ComponentModel
Imports ObroFen

Namespace BaseTypes.PW.AKTEFHG
''' <summary>
''' View whose columns are the ten string columns of each of the two detail tables, each prefixed
''' with its table's name.
''' </summary>
Public Class BV_CMERKIDBERView
	Inherits Data.Specialized.ModelView

#Region "Columns"

	''' <summary>
	''' Each field pairs a prefixed view column name with one column of a detail table. All twenty
	''' stay Nothing until CreateColumns assigns them, so the properties below return Nothing before
	''' that call.
	''' </summary>
	Protected _CMERKIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' The CMERKDTIDBER group repeats the CMERKIDBER group field for field, but points at the
	''' second detail table.
	''' </summary>
	Protected _CMERKDTIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' These read-only properties hand out the protected fields unchanged. BV_CMERKIDBERRowView
    ''' gets its column handles through them, so a rename here has to be mirrored in the row view.
    ''' </summary>
    Public ReadOnly Property CMERKIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_IDDBColumn
      End Get
    End Property
    ''' <summary>
    ''' VALUE and VALUEDB are the pair that the row class's CMERK setter writes together. The row
    ''' view shows VALUE under the caption CMERKIDBER_DESC and VALUEDB under CMERKIDBER.
    ''' </summary>
    Public ReadOnly Property CMERKIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CMERKIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKIDBER_VALUEDBColumn
      End Get
    End Property
    ''' <summary>
    ''' The CMERKDTIDBER columns are read by the row view's CMERKDTIDBER_* properties in the same
    ''' way as the group above.
    ''' </summary>
    Public ReadOnly Property CMERKDTIDBER_IDColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_IDColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_IDFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_IDFICColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_IDQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_IDQMODEColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_IDINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_IDDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_IDDBColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_VALUEColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_VALUEFICColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_VALUEQMODEColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_VALUEINFOCONDPARAMColumn
      End Get
    End Property
    Public ReadOnly Property CMERKDTIDBER_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
      Get
        Return _CMERKDTIDBER_VALUEDBColumn
      End Get
    End Property

#End Region

#Region "Constructors And Initializers"


    ''' <summary>
    ''' Top-level view over a whole table, chosen by CreateView when there is no parent row. Every
    ''' constructor passes the same view name, so a view is named the same whichever kind of parent
    ''' it was built under.
    ''' </summary>
    Public Sub New(ByVal mt As BV_CMERKIDBERTable)
      MyBase.New("P5AKTE_BV_CMERKIDBER", mt)

    End Sub

  ''' <summary>
  ''' These constructors differ only in the static type of the parent row. CreateView picks among
  ''' them by the parent's runtime type, and each passes the parent and the relation unchanged to
  ''' the base constructor.
  ''' </summary>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As Data.ModelRelation)
    MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
  End Sub
  ''' <summary>
  ''' Overload for a P5AKTE table row rather than a P5AKTE row view.
  ''' </summary>
  Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As Data.ModelRelation)
    MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
  End Sub

    ''' <summary>
    ''' Parent of this same view type, which lets a BV_CMERKIDBER view sit under one of its own row
    ''' views.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same self-nesting as the overload above, for a raw BV_CMERKIDBERRow parent.
    ''' </summary>
    Public Sub New(ByVal parentRow As BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As Data.ModelRelation)
        MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Builds the twenty view columns from the two detail tables. It finds them by the names their
    ''' constructors pass to the base, "CMERKIDBER" and "CMERKDTIDBER". Both tables therefore have
    ''' to exist under the underlying table, which the BV_CMERKIDBERTable constructor taking a
    ''' parent arranges through CreateChildTables.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

        ' The lookup result is held as the concrete table type because only that type carries the
        ' typed column fields, such as IDColumn, used below.
        Dim tblCMERKIDBER As CMERKIDBERTable = Tables.Item("CMERKIDBER")
        Dim tblCMERKDTIDBER As CMERKDTIDBERTable = Tables.Item("CMERKDTIDBER")

        ' Each pair creates a view column named after the table and the column, bound to that
        ' detail column, and adds it. The Add order sets the view's column order: CMERKIDBER's ten
        ' columns first, then CMERKDTIDBER's ten. The detail tables' PKEY, REFPKEY and IDX are not
        ' mapped into the view.
        _CMERKIDBER_IDColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_ID", tblCMERKIDBER.IDColumn)
        Columns.Add(_CMERKIDBER_IDColumn)
        _CMERKIDBER_IDFICColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_IDFIC", tblCMERKIDBER.IDFICColumn)
        Columns.Add(_CMERKIDBER_IDFICColumn)
        _CMERKIDBER_IDQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_IDQMODE", tblCMERKIDBER.IDQMODEColumn)
        Columns.Add(_CMERKIDBER_IDQMODEColumn)
        _CMERKIDBER_IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_IDINFOCONDPARAM", tblCMERKIDBER.IDINFOCONDPARAMColumn)
        Columns.Add(_CMERKIDBER_IDINFOCONDPARAMColumn)
        _CMERKIDBER_IDDBColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_IDDB", tblCMERKIDBER.IDDBColumn)
        Columns.Add(_CMERKIDBER_IDDBColumn)
        ' VALUE and VALUEDB get separate view columns, even though the row class's CMERK setter
        ' writes both with the same value.
        _CMERKIDBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUE", tblCMERKIDBER.VALUEColumn)
        Columns.Add(_CMERKIDBER_VALUEColumn)
        _CMERKIDBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEFIC", tblCMERKIDBER.VALUEFICColumn)
        Columns.Add(_CMERKIDBER_VALUEFICColumn)
        _CMERKIDBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEQMODE", tblCMERKIDBER.VALUEQMODEColumn)
        Columns.Add(_CMERKIDBER_VALUEQMODEColumn)
        _CMERKIDBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEINFOCONDPARAM", tblCMERKIDBER.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CMERKIDBER_VALUEINFOCONDPARAMColumn)
        _CMERKIDBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKIDBER_VALUEDB", tblCMERKIDBER.VALUEDBColumn)
        Columns.Add(_CMERKIDBER_VALUEDBColumn)
        ' Second block: the same ten column names taken from CMERKDTIDBER, with a different prefix
        ' so that names stay unique across the two detail tables in one view.
        _CMERKDTIDBER_IDColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_ID", tblCMERKDTIDBER.IDColumn)
        Columns.Add(_CMERKDTIDBER_IDColumn)
        _CMERKDTIDBER_IDFICColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDFIC", tblCMERKDTIDBER.IDFICColumn)
        Columns.Add(_CMERKDTIDBER_IDFICColumn)
        _CMERKDTIDBER_IDQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDQMODE", tblCMERKDTIDBER.IDQMODEColumn)
        Columns.Add(_CMERKDTIDBER_IDQMODEColumn)
        _CMERKDTIDBER_IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDINFOCONDPARAM", tblCMERKDTIDBER.IDINFOCONDPARAMColumn)
        Columns.Add(_CMERKDTIDBER_IDINFOCONDPARAMColumn)
        _CMERKDTIDBER_IDDBColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_IDDB", tblCMERKDTIDBER.IDDBColumn)
        Columns.Add(_CMERKDTIDBER_IDDBColumn)
        _CMERKDTIDBER_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUE", tblCMERKDTIDBER.VALUEColumn)
        Columns.Add(_CMERKDTIDBER_VALUEColumn)
        _CMERKDTIDBER_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEFIC", tblCMERKDTIDBER.VALUEFICColumn)
        Columns.Add(_CMERKDTIDBER_VALUEFICColumn)
        _CMERKDTIDBER_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEQMODE", tblCMERKDTIDBER.VALUEQMODEColumn)
        Columns.Add(_CMERKDTIDBER_VALUEQMODEColumn)
        _CMERKDTIDBER_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEINFOCONDPARAM", tblCMERKDTIDBER.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
        _CMERKDTIDBER_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("CMERKDTIDBER_VALUEDB", tblCMERKDTIDBER.VALUEDBColumn)
        Columns.Add(_CMERKDTIDBER_VALUEDBColumn)
    End Sub


#End Region


    ''' <summary>
    ''' Wraps an inner row in a row view bound to this view. The DirectCast requires a
    ''' BV_CMERKIDBERRow, which is what BV_CMERKIDBERTable.NewRow produces, and throws
    ''' InvalidCastException for any other row type.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New BV_CMERKIDBERRowView(Me, DirectCast(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
    End Function


    ''' <summary>
    ''' Reports the row view type that NewRow creates; if either one changes, the other has to
    ''' change with it.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_CMERKIDBERRowView)
        End Get
    End Property


    ''' <summary>
    ''' Table that owns the record rows. It has IDX, PKEY as primary key and REFPKEY, plus two
    ''' detail tables created beneath it and related to it through PKEY.
    ''' </summary>
    Public Class BV_CMERKIDBERTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' The column handles are ReadOnly and set only in the constructors. The nested row
            ''' class reaches them by casting its container to this type.
            ''' </summary>
            Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Builds only the three own columns and then calls InitClass; it creates no detail
            ''' tables and no relations. Clone uses this constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_CMERKIDBER")
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Columns.Add(IDXColumn)
                ' IsPKey marks PKEY as the primary key column, which InitRow fills from the row
                ' identifier.
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Columns.Add(PKEYColumn)
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Columns.Add(REFPKEYColumn)

                InitClass()
            End Sub
            ''' <summary>
            ''' Full constructor for use under a P5AKTE table, and the order of steps matters. Own
            ''' columns come first, then the detail tables, then the relations, because
            ''' CreateRelation looks up each detail table's REFPKEY by table name and that table
            ''' exists only after CreateChildTables. InitClass runs last, once columns, detail
            ''' tables and relations are all in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("BV_CMERKIDBER", parentTable)
                IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
                Columns.Add(IDXColumn)
                PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                Columns.Add(PKEYColumn)
                REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
                Columns.Add(REFPKEYColumn)

                CreateChildTables()

                ' Relates this table's PKEY to each detail table's REFPKEY. CMERKIDBER_Row and
                ' CMERKDTIDBER_Row on the row class rely on the same pairing when they look detail
                ' rows up by PKEY.
                CreateRelation("BV_CMERKIDBER_CMERKIDBER", Columns.Column("PKEY"), Column("CMERKIDBER", "REFPKEY"), True)
                CreateRelation("BV_CMERKIDBER_CMERKDTIDBER", Columns.Column("PKEY"), Column("CMERKDTIDBER", "REFPKEY"), True)
                ' Extendend Table Initializations, Triggers, Propertysort
                ' Tables should call this
                InitClass()
            End Sub

            ''' <summary>
            ''' Returns a new table built with the parameterless constructor and copies expressions
            ''' and extended properties onto it. This method copies no rows.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Dim cln As Data.ModelTable = New BV_CMERKIDBERTable()
                Me.Expressions.CopyTo(cln.Expressions)
                Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)

                Return cln
            End Function

            Protected Sub AddColumns()

                Columns.Add(IDXColumn)
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)


            End Sub

            ''' <summary>
            ''' Constructing each detail table with Me as its parent is the whole effect here; the
            ''' locals are dropped. The tables are later reached only by the names "CMERKIDBER" and
            ''' "CMERKDTIDBER", so an override must still create tables under those names, because
            ''' the constructor's relations, CreateColumns and the row properties all look them up.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim tblCMERKIDBER As New CMERKIDBERTable(Me)
                Dim tblCMERKDTIDBER As New CMERKDTIDBERTable(Me)
            End Sub


            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow. No parent gives a
            ''' top-level view over this table. A P5AKTE row view or row, or a row view or row of
            ''' this same view, gives a view under that parent with the given relation. Any other
            ''' parent type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView

                Dim rowView As Data.ModelView
                If parentRow Is Nothing Then
                    rowView = New BV_CMERKIDBERView(Me)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTERowView Then
                    rowView = New BV_CMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf (parentRow) Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    rowView = New BV_CMERKIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
                    rowView = New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
                    rowView = New BV_CMERKIDBERView(DirectCast(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
                Else
                    rowView = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return rowView
            End Function


            ''' <summary>
            ''' Gives each new row its primary key at creation by copying the row identifier into
            ''' the primary key column, so the detail lookups can use PKEY at once. For example, a
            ''' row whose RowIdentifier is R gets PKEY R, and its detail rows are later found by
            ''' REFPKEY = R.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Goes through InitRow, so rows built here start with their primary key already set.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New BV_CMERKIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BV_CMERKIDBERTable.BV_CMERKIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' HierarchyView marks this table as the parent level; the two detail tables report
            ''' DetailView.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.HierarchyView
                End Get
            End Property


#Region "Nested row class"

            ''' <summary>
            ''' Typed row of BV_CMERKIDBERTable. Besides its own three columns it gives access to
            ''' one detail row in each detail table, creating that row the first time it is needed.
            ''' </summary>
            Public Class BV_CMERKIDBERRow
                Inherits Data.ModelRow

                Public Sub New(ByVal table As BV_CMERKIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each typed accessor casts the row's container to BV_CMERKIDBERTable to get the
                ''' column handle, so the row has to belong to a table of that type.
                ''' </summary>
                Public Property IDX As Integer
                  Get
                    Return [Get](Of Integer)(DirectCast(_container, BV_CMERKIDBERTable).IDXColumn)
                  End Get
                  Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, BV_CMERKIDBERTable).IDXColumn, value)
                  End Set
                End Property
                ''' <summary>
                ''' PKEY is the value that detail rows point to through REFPKEY. Detail rows store
                ''' the old value, so after a change of PKEY the next CMERKIDBER_Row read finds no
                ''' match and creates a fresh detail row for the new value.
                ''' </summary>
                Public Property PKEY As String
                  Get
                    Return [Get](Of String)(DirectCast(_container, BV_CMERKIDBERTable).PKEYColumn)
                  End Get
                  Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, BV_CMERKIDBERTable).PKEYColumn, value)
                  End Set
                End Property
                Public Property REFPKEY As String
                  Get
                    Return [Get](Of String)(DirectCast(_container, BV_CMERKIDBERTable).REFPKEYColumn)
                  End Get
                  Set(ByVal value As String)
                    [Set](Of String)(DirectCast(_container, BV_CMERKIDBERTable).REFPKEYColumn, value)
                  End Set
                End Property

                ''' <summary>
                ''' A getter with a side effect. It returns the first detail row whose REFPKEY
                ''' equals this row's PKEY. When there is none, it creates a row with a fresh GUID
                ''' key and this row's PKEY as REFPKEY and adds it to the detail table. So merely
                ''' reading CMERK or CMERK_DESC on a row that has no detail row adds one.
                ''' </summary>
                Public ReadOnly Property CMERKIDBER_Row As CMERKIDBERTable.CMERKIDBERRow
                  Get
                    ' Finds the detail table by the same name that the CMERKIDBERTable constructor
                    ' passes to its base.
                    Dim tbl As CMERKIDBERTable = DirectCast(GetSafeChildTableProperties("CMERKIDBER"), CMERKIDBERTable)
                    ' Looks up, in the table's REFPKEY index, the rows stored under this row's
                    ' PKEY; an empty result leads to the create branch.
                    Dim fTable = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    ' When several detail rows match, only the first in the index's order is used,
                    ' and every property below ignores the rest.
                    If fTable.Count <> 0 Then
                      Return DirectCast(fTable(0), CMERKIDBERTable.CMERKIDBERRow)
                    Else
                      ' NewRow has already set PKEY to the row identifier through InitRow. The
                      ' next line replaces it with a GUID in "N" format, 32 hex digits without
                      ' hyphens.
                      Dim res As CMERKIDBERTable.CMERKIDBERRow = tbl.NewRow()
                      res.PKEY = System.Guid.NewGuid().ToString("N")
                      ' Setting REFPKEY to this row's PKEY is what lets the next read find this
                      ' row in the REFPKEY index, rather than create another one.
                      res.REFPKEY = Me.PKEY
                      tbl.AddRow(res)
                      Return res
                    End If
                  End Get
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB on the detail row, creating that row first if it does
                ''' not exist.
                ''' </summary>
                Public Property CMERK As String
                  Get
                    Return CMERKIDBER_Row.VALUEDB
                  End Get
                  Set(ByVal value As String)
                    With CMERKIDBER_Row
                      ' Writes only when the comparison reports a change, and then sets VALUEDB
                      ' and VALUE to the same value. Example: with VALUEDB "A" and VALUE "Alpha",
                      ' assigning "A" changes nothing and CMERK_DESC stays "Alpha". Assigning "B"
                      ' sets both columns to "B", so CMERK_DESC reads "B" until VALUE is changed
                      ' elsewhere.
                      If Not Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                      End If
                    End With
                  End Set
                End Property

                ''' <summary>
                ''' Returns the detail row's VALUE, which the CMERK setter overwrites whenever it
                ''' changes VALUEDB; reading it can add a detail row, just as CMERK can.
                ''' </summary>
                Public ReadOnly Property CMERK_DESC As String
                  Get
                    Return CMERKIDBER_Row.VALUE
                  End Get
                End Property
                ''' <summary>
                ''' Same find-or-create logic as CMERKIDBER_Row, applied to the CMERKDTIDBER table.
                ''' It returns the first row whose REFPKEY equals this PKEY, or else adds a new row
                ''' with a GUID key on the spot.
                ''' </summary>
                Public ReadOnly Property CMERKDTIDBER_Row As CMERKDTIDBERTable.CMERKDTIDBERRow
                  Get
                    Dim tbl As CMERKDTIDBERTable = DirectCast(GetSafeChildTableProperties("CMERKDTIDBER"), CMERKDTIDBERTable)
                    Dim fTable = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                    If fTable.Count <> 0 Then
                      Return DirectCast(fTable(0), CMERKDTIDBERTable.CMERKDTIDBERRow)
                    Else
                      Dim res As CMERKDTIDBERTable.CMERKDTIDBERRow = tbl.NewRow()
                      res.PKEY = System.Guid.NewGuid().ToString("N")
                      res.REFPKEY = Me.PKEY
                      tbl.AddRow(res)
                      Return res
                    End If
                  End Get
                End Property
                ''' <summary>
                ''' Counterpart of CMERK over the second detail table. The setter writes VALUEDB and
                ''' VALUE together, and only when the comparison reports a difference, so assigning
                ''' an equal value leaves a separately set VALUE intact.
                ''' </summary>
                Public Property CMERKDT As String
                  Get
                    Return CMERKDTIDBER_Row.VALUEDB
                  End Get
                  Set(ByVal value As String)
                    With CMERKDTIDBER_Row
                      If Not Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                        .VALUEDB = value
                        .VALUE = value
                      End If
                    End With
                  End Set
                End Property

                ''' <summary>
                ''' Reads VALUE through CMERKDTIDBER_Row, so calling it can add a CMERKDTIDBER row
                ''' when none exists yet.
                ''' </summary>
                Public ReadOnly Property CMERKDT_DESC As String
                  Get
                    Return CMERKDTIDBER_Row.VALUE
                  End Get
                End Property
            End Class
#End Region

        End Class

	''' <summary>
	''' Detail table with PKEY, REFPKEY, IDX and ten string columns. Each row links to a
	''' BV_CMERKIDBER row by holding that row's PKEY in REFPKEY.
	''' </summary>
	Public Class CMERKIDBERTable
		Inherits Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parameterless constructor, used by Clone. It builds the same thirteen columns as the
		''' public constructor but takes no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("CMERKIDBER")
			' PKEY is the primary key that InitRow fills. CMERKIDBER_Row overwrites it with a GUID
			' on the rows it creates.
			PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Columns.Add(PKEYColumn)
			' REFPKEY holds the parent row's PKEY. Both the parent table's relation and the
			' REFPKEY index lookup in CMERKIDBER_Row use this column.
			REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Columns.Add(REFPKEYColumn)
			' IDX defaults to 0, and every string column defaults to Nothing.
			IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Columns.Add(IDXColumn)
			IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
			Columns.Add(IDColumn)
			IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Columns.Add(IDFICColumn)
			IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Columns.Add(IDQMODEColumn)
			IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Columns.Add(IDINFOCONDPARAMColumn)
			IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			Columns.Add(IDDBColumn)
			VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Columns.Add(VALUEColumn)
			VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Columns.Add(VALUEFICColumn)
			VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Columns.Add(VALUEQMODEColumn)
			VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Columns.Add(VALUEDBColumn)

			InitClass()
		End Sub
		''' <summary>
		''' Called from BV_CMERKIDBERTable.CreateChildTables. The parent table goes to the base
		''' along with the name "CMERKIDBER", the name under which CreateRelation, CreateColumns and
		''' the row properties look this table up.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_CMERKIDBERView.BV_CMERKIDBERTable)
			MyBase.New("CMERKIDBER", parentTable)
			' This column set matches the parameterless constructor, so add any new column to
			' both. A new column appears in the view only once CreateColumns maps it as well.
			PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Columns.Add(PKEYColumn)
			REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Columns.Add(REFPKEYColumn)
			IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Columns.Add(IDXColumn)
			IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
			Columns.Add(IDColumn)
			IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Columns.Add(IDFICColumn)
			IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Columns.Add(IDQMODEColumn)
			IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Columns.Add(IDINFOCONDPARAMColumn)
			IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			Columns.Add(IDDBColumn)
			VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Columns.Add(VALUEColumn)
			VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Columns.Add(VALUEFICColumn)
			VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Columns.Add(VALUEQMODEColumn)
			VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Columns.Add(VALUEDBColumn)

			' Extendend Table Initializations, Triggers, Propertysort
			' Tables should call this
			InitClass()
		End Sub

		''' <summary>
		''' New table from the parameterless constructor, with expressions and extended properties
		''' copied over; this method copies no rows.
		''' </summary>
		Public Overrides Function Clone() As Data.ModelTable
			Dim cln As Data.ModelTable = New CMERKIDBERTable()
			Me.Expressions.CopyTo(cln.Expressions)
			Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)

			Return cln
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
		''' Same primary-key rule as the parent table: the row identifier becomes PKEY when the row
		''' is created.
		''' </summary>
		Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Used by CMERKIDBER_Row, which replaces the key set here with a GUID before adding the
		''' row.
		''' </summary>
		Public Overrides Function NewRow() As Data.ModelRowBase
			Return InitRow(New CMERKIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(CMERKIDBERTable.CMERKIDBERRow)
			End Get
		End Property

        ''' <summary>
        ''' DetailView sets this table apart from the parent table, which reports HierarchyView.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DetailView
            End Get
        End Property


#Region "Nested row class"

        ''' <summary>
        ''' Typed row with one property per column; each accessor casts the container to
        ''' CMERKIDBERTable to get the column handle.
        ''' </summary>
        Public Class CMERKIDBERRow
			Inherits Data.ModelRow

			Public Sub New(ByVal table As CMERKIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).PKEYColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).PKEYColumn, value)
			  End Set
			End Property
			''' <summary>
			''' REFPKEY is set by the parent row's CMERKIDBER_Row when it creates this row, and that
			''' index lookup matches on it.
			''' </summary>
			Public Property REFPKEY As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).REFPKEYColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).REFPKEYColumn, value)
			  End Set
			End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, CMERKIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, CMERKIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).IDColumn, value)
			  End Set
			End Property
			Public Property IDFIC As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDFICColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).IDFICColumn, value)
			  End Set
			End Property
			Public Property IDQMODE As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDQMODEColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).IDQMODEColumn, value)
			  End Set
			End Property
			Public Property IDINFOCONDPARAM As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn, value)
			  End Set
			End Property
			Public Property IDDB As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).IDDBColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).IDDBColumn, value)
			  End Set
			End Property
			''' <summary>
			''' VALUE and VALUEDB are plain column accessors here. Only the parent row's CMERK
			''' setter keeps them in step, so writing one of them directly leaves the other
			''' unchanged.
			''' </summary>
			Public Property VALUE As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEColumn, value)
			  End Set
			End Property
			Public Property VALUEFIC As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEFICColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEFICColumn, value)
			  End Set
			End Property
			Public Property VALUEQMODE As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEQMODEColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEQMODEColumn, value)
			  End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
			  End Set
			End Property
			''' <summary>
			''' VALUEDB is what the parent row's CMERK returns and what its setter compares against.
			''' </summary>
			Public Property VALUEDB As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEDBColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKIDBERTable).VALUEDBColumn, value)
			  End Set
			End Property
		End Class
#End Region

    End Class

	''' <summary>
	''' Second detail table, with the same layout as CMERKIDBERTable and linked to the parent table
	''' the same way through REFPKEY. It is looked up under the name "CMERKDTIDBER".
	''' </summary>
	Public Class CMERKDTIDBERTable
		Inherits Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly IDColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDFICColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDQMODEColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDDBColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parameterless form used by Clone, with the same columns as the public constructor but no
		''' parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("CMERKDTIDBER")
			PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Columns.Add(PKEYColumn)
			REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Columns.Add(REFPKEYColumn)
			IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Columns.Add(IDXColumn)
			IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
			Columns.Add(IDColumn)
			IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Columns.Add(IDFICColumn)
			IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Columns.Add(IDQMODEColumn)
			IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Columns.Add(IDINFOCONDPARAMColumn)
			IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			Columns.Add(IDDBColumn)
			VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Columns.Add(VALUEColumn)
			VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Columns.Add(VALUEFICColumn)
			VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Columns.Add(VALUEQMODEColumn)
			VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Columns.Add(VALUEDBColumn)

			InitClass()
		End Sub
		''' <summary>
		''' Called from CreateChildTables with the owning BV_CMERKIDBERTable; it passes that parent
		''' and the name "CMERKDTIDBER" to the base.
		''' </summary>
		Public Sub New(ByVal parentTable As BV_CMERKIDBERView.BV_CMERKIDBERTable)
			MyBase.New("CMERKDTIDBER", parentTable)
			' CreateColumns maps IDColumn through VALUEDBColumn into the view by field. A column
			' added here shows up in the view only after a matching mapping is added there.
			PKEYColumn = New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Columns.Add(PKEYColumn)
			REFPKEYColumn = New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Columns.Add(REFPKEYColumn)
			IDXColumn = New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Columns.Add(IDXColumn)
			IDColumn = New Data.Generic.ModelColumn(Of String)("ID", Nothing)
			Columns.Add(IDColumn)
			IDFICColumn = New Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			Columns.Add(IDFICColumn)
			IDQMODEColumn = New Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			Columns.Add(IDQMODEColumn)
			IDINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Columns.Add(IDINFOCONDPARAMColumn)
			IDDBColumn = New Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			Columns.Add(IDDBColumn)
			VALUEColumn = New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			Columns.Add(VALUEColumn)
			VALUEFICColumn = New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			Columns.Add(VALUEFICColumn)
			VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			Columns.Add(VALUEQMODEColumn)
			VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			VALUEDBColumn = New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			Columns.Add(VALUEDBColumn)

			' Extendend Table Initializations, Triggers, Propertysort
			' Tables should call this
			InitClass()
		End Sub

		''' <summary>
		''' Same as CMERKIDBERTable.Clone: a new table from the parameterless constructor, with
		''' expressions and extended properties copied and no rows.
		''' </summary>
		Public Overrides Function Clone() As Data.ModelTable
			Dim cln As Data.ModelTable = New CMERKDTIDBERTable()
			Me.Expressions.CopyTo(cln.Expressions)
			Me.ExtendedProperties.CopyTo(cln.ExtendedProperties)

			Return cln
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
		''' Primary key taken from the row identifier, as in the other two tables; CMERKDTIDBER_Row
		''' then replaces it with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Used by CMERKDTIDBER_Row, which sets PKEY and REFPKEY on the result before adding it.
		''' </summary>
		Public Overrides Function NewRow() As Data.ModelRowBase
			Return InitRow(New CMERKDTIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(CMERKDTIDBERTable.CMERKDTIDBERRow)
			End Get
		End Property

        ''' <summary>
        ''' DetailView, the same kind as the CMERKIDBER table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.DetailView
            End Get
        End Property


#Region "Nested row class"

        ''' <summary>
        ''' Typed row of CMERKDTIDBERTable; each accessor casts the container to that table type for
        ''' its column handle.
        ''' </summary>
        Public Class CMERKDTIDBERRow
			Inherits Data.ModelRow

			Public Sub New(ByVal table As CMERKDTIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).PKEYColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).PKEYColumn, value)
			  End Set
			End Property
			''' <summary>
			''' REFPKEY links this row to the BV_CMERKIDBER row whose PKEY it holds;
			''' CMERKDTIDBER_Row finds this row through it.
			''' </summary>
			Public Property REFPKEY As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).REFPKEYColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).REFPKEYColumn, value)
			  End Set
			End Property
            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, CMERKDTIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](Of Integer)(DirectCast(_container, CMERKDTIDBERTable).IDXColumn, value)
                End Set
            End Property
            Public Property ID As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDColumn, value)
			  End Set
			End Property
			Public Property IDFIC As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDFICColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDFICColumn, value)
			  End Set
			End Property
			Public Property IDQMODE As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDQMODEColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDQMODEColumn, value)
			  End Set
			End Property
			Public Property IDINFOCONDPARAM As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
			  End Set
			End Property
			Public Property IDDB As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDDBColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).IDDBColumn, value)
			  End Set
			End Property
			''' <summary>
			''' VALUE is what the parent row's CMERKDT_DESC returns.
			''' </summary>
			Public Property VALUE As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEColumn, value)
			  End Set
			End Property
			Public Property VALUEFIC As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEFICColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEFICColumn, value)
			  End Set
			End Property
			Public Property VALUEQMODE As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEQMODEColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEQMODEColumn, value)
			  End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
			  End Set
			End Property
			''' <summary>
			''' VALUEDB is what the parent row's CMERKDT returns and what its setter compares
			''' against before it writes.
			''' </summary>
			Public Property VALUEDB As String
			  Get
			    Return [Get](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEDBColumn)
			  End Get
			  Set(ByVal value As String)
			    [Set](Of String)(DirectCast(_container, CMERKDTIDBERTable).VALUEDBColumn, value)
			  End Set
			End Property
		End Class


#End Region

	End Class

    Partial Public Class BV_CMERKIDBERRowView
        Inherits Data.ModelRowView

        ''' <summary>
        ''' Row view properties read and write through the view's column handles, obtained by
        ''' casting the container to BV_CMERKIDBERView. DisplayName from System.ComponentModel sets
        ''' the caption that binding and property-grid tools show; the property name does not
        ''' change.
        ''' </summary>
        <DisplayName("CMERKIDBER_ID")>
        Public Property CMERKIDBER_ID As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_IDFIC")>
        Public Property CMERKIDBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_IDQMODE")>
        Public Property CMERKIDBER_IDQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_IDINFOCONDPARAM")>
        Public Property CMERKIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_IDDB")>
        Public Property CMERKIDBER_IDDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown with the caption CMERKIDBER_DESC instead of its own name. It is the VALUE column,
        ''' the same column that CMERK_DESC reads on the row class.
        ''' </summary>
        <DisplayName("CMERKIDBER_DESC")>
        Public Property CMERKIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_VALUEFIC")>
        Public Property CMERKIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_VALUEQMODE")>
        Public Property CMERKIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("CMERKIDBER_VALUEINFOCONDPARAM")>
        Public Property CMERKIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown with the plain caption CMERKIDBER. It is the VALUEDB column, which the row class's
        ''' CMERK property reads and writes.
        ''' </summary>
        <DisplayName("CMERKIDBER")>
        Public Property CMERKIDBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' The CMERKDTIDBER properties follow the same pattern over the second block of ten view
        ''' columns.
        ''' </summary>
        <DisplayName("CMERKDTIDBER_ID")>
        Public Property CMERKDTIDBER_ID As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_IDFIC")>
        Public Property CMERKDTIDBER_IDFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_IDQMODE")>
        Public Property CMERKDTIDBER_IDQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_IDINFOCONDPARAM")>
        Public Property CMERKDTIDBER_IDINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_IDDB")>
        Public Property CMERKDTIDBER_IDDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown with the caption CMERKDTIDBER_DESC; it is the VALUE column of the second detail
        ''' table, which CMERKDT_DESC reads.
        ''' </summary>
        <DisplayName("CMERKDTIDBER_DESC")>
        Public Property CMERKDTIDBER_VALUE As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_VALUEFIC")>
        Public Property CMERKDTIDBER_VALUEFIC As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_VALUEQMODE")>
        Public Property CMERKDTIDBER_VALUEQMODE As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn, value)
            End Set
        End Property
        <DisplayName("CMERKDTIDBER_VALUEINFOCONDPARAM")>
        Public Property CMERKDTIDBER_VALUEINFOCONDPARAM As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property
        ''' <summary>
        ''' Shown with the plain caption CMERKDTIDBER; it is the VALUEDB column, which CMERKDT reads
        ''' and writes on the row class.
        ''' </summary>
        <DisplayName("CMERKDTIDBER")>
        Public Property CMERKDTIDBER_VALUEDB As String
            Get
                Return [Get](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn, value)
            End Set
        End Property
    End Class

End Class
End Namespace
