' Defines a typed in-memory data model for K300 records: a table of seven columns keyed by PKEY,
' two child tables whose rows hold paired ID and VALUE text columns and point back to a K300 row
' through REFPKEY, and a view that shows the seven columns again under K300_-prefixed names. A
' K300Table built from a document adds its columns, then its two child tables, then one relation
' per child from PKEY to REFPKEY, in that order. K300Row reads and writes values through the
' column objects of the table it belongs to. Its Author and LastModifiedBy properties reach into
' the matching child row, creating and adding that row on first access. K300View builds its own
' columns from the K300Table columns in CreateColumns and wraps each table row in a K300RowView,
' whose properties go through those view columns.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data

#Disable Warning BC42105, BC42106

Namespace BaseTypes.P6.K300

  Partial Public Class K300View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level columns, one per K300Table column, named with a K300_ prefix; they stay Nothing
    ''' until CreateColumns runs, and each is constructed over the matching table column there.
    ''' </summary>
    Protected _K300_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K300_BLGERSTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
    Protected _K300_BLGERSTUIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K300_GESBETRAGColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
    Protected _K300_OPERSTELLTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
    Protected _K300_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _K300_WÄHRSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds a fresh K300Table for the document, which brings its child tables and relations with
    ''' it, and hands it to the table constructor below.
    ''' </summary>
    Public Sub New(ByVal document As K300Document)
      Me.New(New K300View.K300Table(document))
    End Sub

    ''' <summary>
    ''' Passes the name K300 with the table to the base view; CreateColumns reads the table back
    ''' from _tables under that same key, so the name here and the key there must match.
    ''' </summary>
    Public Sub New(ByVal mt As K300View.K300Table)
       MyBase.New("K300",  mt)
    End Sub

    ''' <summary>
    ''' Builds a view tied to a parent row view and a relation; CreateColumns still expects a
    ''' K300Table under the key K300, and DirectCast throws InvalidCastException if another table
    ''' type is found there.
    ''' </summary>
    Public Sub New(ByVal parentRow As K300View.K300RowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K300", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but the parent is given as a plain K300Row instead of its row
    ''' view.
    ''' </summary>
    Public Sub New(ByVal parentRow As K300View.K300Table.K300Row, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("K300", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Creates the seven view columns, each named K300_ plus the table column name, and adds them
    ''' to the view's Columns in alphabetical order, unlike the K300Table order where PKEY comes
    ''' first; the public K300_...Column properties return Nothing until this has run.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' If the entry under K300 is Nothing, tbl is Nothing and the first column access below
      ' throws a NullReferenceException.
      Dim tbl As K300View.K300Table = DirectCast(_tables("K300"), K300View.K300Table)

      ' The String columns are passed as the non-generic ModelColumn, while the Date, Decimal and
      ' Integer columns are passed as their typed column; a new column should follow the pattern
      ' of its type.
      _K300_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K300_BEZEICHNUNG", DirectCast(tbl.BEZEICHNUNGColumn, ObroFen.Data.ModelColumn))
      Columns.Add(_K300_BEZEICHNUNGColumn)

      _K300_BLGERSTDATColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K300_BLGERSTDAT", tbl.BLGERSTDATColumn)
      Columns.Add(_K300_BLGERSTDATColumn)

      _K300_BLGERSTUIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K300_BLGERSTUID", DirectCast(tbl.BLGERSTUIDColumn, ObroFen.Data.ModelColumn))
      Columns.Add(_K300_BLGERSTUIDColumn)

      _K300_GESBETRAGColumn = New ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)("K300_GESBETRAG", tbl.GESBETRAGColumn)
      Columns.Add(_K300_GESBETRAGColumn)

      _K300_OPERSTELLTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K300_OPERSTELLT", tbl.OPERSTELLTColumn)
      Columns.Add(_K300_OPERSTELLTColumn)

      _K300_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K300_PKEY", DirectCast(tbl.PKEYColumn, ObroFen.Data.ModelColumn))
      Columns.Add(_K300_PKEYColumn)

      _K300_WÄHRSLColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K300_WÄHRSL", DirectCast(tbl.WÄHRSLColumn, ObroFen.Data.ModelColumn))
      Columns.Add(_K300_WÄHRSLColumn)
    End Sub

    ''' <summary>
    ''' These read-only properties return the fields filled by CreateColumns; K300RowView reads and
    ''' writes its values through them.
    ''' </summary>
    Public ReadOnly Property K300_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K300_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property K300_BLGERSTDATColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
      Get
        Return _K300_BLGERSTDATColumn
      End Get
    End Property

    Public ReadOnly Property K300_BLGERSTUIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K300_BLGERSTUIDColumn
      End Get
    End Property

    Public ReadOnly Property K300_GESBETRAGColumn As ObroFen.Data.Generic.ModelColumn(Of Decimal, Decimal)
      Get
        Return _K300_GESBETRAGColumn
      End Get
    End Property

    Public ReadOnly Property K300_OPERSTELLTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
      Get
        Return _K300_OPERSTELLTColumn
      End Get
    End Property

    Public ReadOnly Property K300_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K300_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property K300_WÄHRSLColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
      Get
        Return _K300_WÄHRSLColumn
      End Get
    End Property


    ''' <summary>
    ''' Called with a row from the underlying table; the DirectCast throws for any row that is not a
    ''' K300Row. The wrapper receives this view, and K300RowView's properties cast _container back
    ''' to K300View to find the view columns.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      Return New K300View.K300RowView(Me, DirectCast(innerRow, K300View.K300Table.K300Row))
    End Function

    ''' <summary>
    ''' Reports K300RowView, the type NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(K300View.K300RowView)
      End Get
    End Property

    ''' <summary>
    ''' Table named K300 with seven typed columns and PKEY as primary key; its rows are K300Row
    ''' objects, and the two child tables are linked to PKEY through their REFPKEY columns.
    ''' </summary>
    Public Class K300Table
      Inherits ObroFen.Data.Specialized.ModelTable

      ''' <summary>
      ''' These column objects belong to one table instance, and K300Row passes them to Get and Set,
      ''' so a row's properties only work while it belongs to a K300Table.
      ''' </summary>
      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
      Public ReadOnly BLGERSTDATColumn As New ObroFen.Data.Generic.ModelColumn(Of Date)("BLGERSTDAT")
      Public ReadOnly BLGERSTUIDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BLGERSTUID")
      Public ReadOnly GESBETRAGColumn As New ObroFen.Data.Generic.ModelColumn(Of Decimal)("GESBETRAG")
      Public ReadOnly WÄHRSLColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("WÄHRSL")
      Public ReadOnly OPERSTELLTColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("OPERSTELLT")

      ''' <summary>
      ''' Clone calls this constructor; it adds the columns only and creates neither child tables
      ''' nor relations.
      ''' </summary>
      Protected Sub New()
         MyBase.New("K300")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' Order matters: the columns must exist before CreateRelation looks up PKEY, and the child
      ''' tables must exist before their REFPKEY columns are looked up by table name; InitClass runs
      ''' last, after the full structure is in place.
      ''' </summary>
      Public Sub New(ByVal document As K300Document)
         MyBase.New("K300",  document)

        AddColumns()
        CreateChildTables
        ' Links this table's PKEY to REFPKEY of the USERDATZUIDBER child;
        ' K300Row.USERDATZUIDBER_Row depends on the child's REFPKEY holding a K300 PKEY.
        CreateRelation("K300_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("K300_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        InitClass()
      End Sub


      ''' <summary>
      ''' Starts from the parameterless constructor and lets InitClone fill the copy.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K300View.K300Table())
      End Function

      ''' <summary>
      ''' Adds the seven column fields to Columns with PKEY first; both constructors call it before
      ''' anything that looks a column up by name.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(BLGERSTDATColumn)
        Columns.Add(BLGERSTUIDColumn)
        Columns.Add(GESBETRAGColumn)
        Columns.Add(WÄHRSLColumn)
        Columns.Add(OPERSTELLTColumn)
      End Sub

      ''' <summary>
      ''' Overridable, so a subclass can change which child tables are built.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' Neither local is used afterwards; each table receives this table as its parent through
        ' its constructor, and the relations and GetSafeChildTableProperties later find them by
        ' name.
        Dim userdatzuidberTable As New K300View.USERDATZUIDBERTable(Me)
        Dim userdataenidberTable As New K300View.USERDATAENIDBERTable(Me)

      End Sub


      ''' <summary>
      ''' Ignores both arguments and returns a view over this whole table, so no filtering by parent
      ''' row happens here.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New K300View(Me)
      End Function

      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' New K300 rows start with the shared initialPrimaryKeyValue, while the child tables'
        ' InitRow gives each new row its own RowIdentifier.
        result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Creates and initialises a row but does not add it to the table; the caller must add it, as
      ''' USERDATZUIDBER_Row does for child rows with AddRow.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K300View.K300Table.K300Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(K300View.K300Table.K300Row)
        End Get
      End Property


      ''' <summary>
      ''' Normal, whereas both child tables report Transient.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.Normal
        End Get
      End Property
      
      ''' <summary>
      ''' Typed row whose properties cast _container to K300Table and pass that table's column
      ''' object to the base Get and Set; the cast fails if the row sits in any other table type.
      ''' </summary>
      Public Class K300Row
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As K300View.K300Table)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.K300Table).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.K300Table).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.K300Table).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.K300Table).BEZEICHNUNGColumn, value)          
          End Set
        End Property

        Public Property BLGERSTDAT As Date
          Get
            Return MyBase.Get(Of Date)(DirectCast(_container, K300View.K300Table).BLGERSTDATColumn)
          End Get
          Set(ByVal value As Date)
          MyBase.[Set](DirectCast(_container, K300View.K300Table).BLGERSTDATColumn, value)
          End Set
        End Property

        Public Property BLGERSTUID As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.K300Table).BLGERSTUIDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.K300Table).BLGERSTUIDColumn, value)
          End Set
        End Property

        Public Property GESBETRAG As Decimal
          Get
            Return MyBase.Get(Of Decimal)(DirectCast(_container, K300View.K300Table).GESBETRAGColumn)
          End Get
          Set(ByVal value As Decimal)
            MyBase.[Set](DirectCast(_container, K300View.K300Table).GESBETRAGColumn, value)
          End Set
        End Property

        Public Property WÄHRSL As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.K300Table).WÄHRSLColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.K300Table).WÄHRSLColumn, value)
          End Set
        End Property

        Public Property OPERSTELLT As Integer
          Get
            Return MyBase.Get(Of Integer)(DirectCast(_container, K300View.K300Table).OPERSTELLTColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.[Set](DirectCast(_container, K300View.K300Table).OPERSTELLTColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' Each read runs the lookup again. Reading this property, or Author and Author_DESC that
        ''' go through it, adds a row to the child table whenever no matching row exists.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As K300View.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            '    Since the USERDATZUIDBER table only has a single row per parent row, request that row in a "safe" way. 
            '    If no such row can be found, a new instance will be created, ready for new values.
            Dim d As K300View.USERDATZUIDBERTable.USERDATZUIDBERRow
            ' The child table is requested by the same name used for its relation in the K300Table
            ' constructor.
            Dim ct As K300View.USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), K300View.USERDATZUIDBERTable)
            ' Fetches the child rows whose REFPKEY equals this row's current PKEY through the
            ' index on REFPKEY alone; the key array has one element because that index has one
            ' column.
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {ct.REFPKEYColumn}).Rows(New Object() {PKEY})

            ' If several children carry the same REFPKEY, the first row of the index result is
            ' returned and the others are ignored.
            If rows.Count <> 0 Then
              d = DirectCast(rows(0), K300View.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              d = DirectCast(ct.NewRow(), K300View.USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' Replaces the RowIdentifier key set by the child's InitRow with a new GUID in N
              ' format, which is 32 hexadecimal digits with no hyphens or braces.
              d.PKEY = System.Guid.NewGuid().ToString("N")
              ' REFPKEY is copied from the parent once, here; it is the value the index lookup
              ' above matches on later.
              d.REFPKEY = PKEY
              ' Adding the row at once is what lets the next lookup find it; without AddRow every
              ' read would build another unattached row.
              CType(ct, ObroFen.Data.ModelTable).AddRow(d)
            End If
            Return d
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the USERDATZUIDBER child row; the DirectCast to String does not change
        ''' the value.
        ''' </summary>
        Public Property Author As String
          Get
            Return DirectCast(Me.USERDATZUIDBER_Row.VALUEDB, String)
          End Get
          Set(ByVal value As String)
            ' With evaluates USERDATZUIDBER_Row once, so one lookup, and at most one row creation,
            ' serves the whole set.
            With Me.USERDATZUIDBER_Row
              ' Writes only when Compare.String reports that the new value differs from VALUEDB,
              ' and then sets VALUE to the same string, which keeps Author_DESC equal to Author
              ' after a set; setting an equal value leaves VALUE as it was.
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE rather than VALUEDB; it equals Author after a set through Author, but
        ''' VALUE can also be written directly on the child row.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return DirectCast(Me.USERDATZUIDBER_Row.VALUE, String)
          End Get
        End Property

        ''' <summary>
        ''' Same lookup-or-create steps as USERDATZUIDBER_Row, against the USERDATAENIDBER child
        ''' table; the two children are created independently, so a K300 row may have one, both or
        ''' neither.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As K300View.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            '    Since the USERDATAENIDBER table only has a single row per parent row, request that row in a "safe" way. 
            '    If no such row can be found, a new instance will be created, ready for new values.
            Dim d As K300View.USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim ct As K300View.USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), K300View.USERDATAENIDBERTable)
            Dim rows As ObroFen.Data.Collections.ModelRowCollection = ct.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {ct.REFPKEYColumn}).Rows(New Object() {PKEY})

            If rows.Count <> 0 Then
              d = DirectCast(rows(0), K300View.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              d = DirectCast(ct.NewRow(), K300View.USERDATAENIDBERTable.USERDATAENIDBERRow)
              d.PKEY = System.Guid.NewGuid().ToString("N")
              d.REFPKEY = PKEY
              CType(ct, ObroFen.Data.ModelTable).AddRow(d)
            End If
            Return d
          End Get
        End Property

        ''' <summary>
        ''' Mirrors Author: reads VALUEDB and, only when Compare.String reports a difference, writes
        ''' the value to both VALUEDB and VALUE of the USERDATAENIDBER child.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return DirectCast(Me.USERDATAENIDBER_Row.VALUEDB, String)
          End Get
          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row
              If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATAENIDBER child, which matches LastModifiedBy after a set
        ''' through that property.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return DirectCast(Me.USERDATAENIDBER_Row.VALUE, String)
          End Get
        End Property

      End Class

    End Class


    ''' <summary>
    ''' Child table of K300 with thirteen columns: its own PKEY, REFPKEY holding a K300 PKEY, and
    ''' paired ID and VALUE columns; K300Row uses only PKEY, REFPKEY, VALUE and VALUEDB.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      ''' <summary>
      ''' Both the relation built in K300Table and the index lookup in K300Row match on this column.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")


      ''' <summary>
      ''' Clone calls this constructor; it builds the columns without a parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")

        AddColumns()
        InitClass()
      End Sub

      ''' <summary>
      ''' The parent table goes to the base constructor; CreateChildTables depends on that, since it
      ''' keeps no reference to the new table.
      ''' </summary>
      Public Sub New(ByVal parentTable As K300View.K300Table)
        MyBase.New("USERDATZUIDBER", parentTable)

        AddColumns()
        InitClass()
      End Sub


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K300View.USERDATZUIDBERTable())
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


      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Gives every new row a key at once, taken from its RowIdentifier; USERDATZUIDBER_Row then
        ' replaces it with a GUID before adding the row.
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns an initialised row that is not yet in the table; AddRow must follow, as in
      ''' K300Row.USERDATZUIDBER_Row.
      ''' </summary>
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K300View.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(K300View.USERDATZUIDBERTable.USERDATZUIDBERRow)
        End Get
      End Property


      ''' <summary>
      ''' Transient, unlike the Normal K300Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.Transient
        End Get
      End Property
      
      ''' <summary>
      ''' Typed row for this table; each property casts _container to USERDATZUIDBERTable, so the
      ''' row only works inside that table type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As K300View.USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return MyBase.Get(Of Integer)(DirectCast(_container, K300View.USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUE is the column Author_DESC reads; the Author setter writes it together with
        ''' VALUEDB.
        ''' </summary>
        Public Property VALUE As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' VALUEDB is the column Author reads and compares against before any write.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class


    ''' <summary>
    ''' Same columns, keys and row handling as USERDATZUIDBERTable under the name USERDATAENIDBER;
    ''' K300Row uses it for LastModifiedBy instead of Author.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

      Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
      Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
      Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
      Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
      Public ReadOnly IDFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
      Public ReadOnly IDQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
      Public ReadOnly IDINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
      Public ReadOnly IDDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
      Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
      Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
      Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
      Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
      Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")


      Protected Sub New()
        MyBase.New("USERDATAENIDBER")

        AddColumns()
        InitClass()
      End Sub

      Public Sub New(ByVal parentTable As K300View.K300Table)
        MyBase.New("USERDATAENIDBER", parentTable)

        AddColumns()
        InitClass()
      End Sub


      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New K300View.USERDATAENIDBERTable())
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
      ''' As in the sibling table, the key starts as RowIdentifier until USERDATAENIDBER_Row sets a
      ''' GUID.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        Return InitRow(New K300View.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As System.Type
        Get
          Return GetType(K300View.USERDATAENIDBERTable.USERDATAENIDBERRow)
        End Get
      End Property


      ''' <summary>
      ''' Transient, like USERDATZUIDBERTable and unlike the Normal K300Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.Transient
        End Get
      End Property
      
      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable; its VALUEDB and VALUE back LastModifiedBy and
      ''' LastModifiedBy_DESC.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(ByVal table As K300View.USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub

        Public Property PKEY As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return MyBase.Get(Of Integer)(DirectCast(_container, K300View.USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Integer)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return MyBase.Get(Of String)(DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            MyBase.[Set](DirectCast(_container, K300View.USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property


      End Class

    End Class


    Partial Public Class K300RowView
      Inherits ObroFen.Data.ModelRowView

      ''' <summary>
      ''' K300RowView properties go through the view's K300_ columns, found by casting _container to
      ''' K300View; DisplayName drops the K300_ prefix, so components that read
      ''' System.ComponentModel property descriptors show BEZEICHNUNG rather than K300_BEZEICHNUNG.
      ''' </summary>
      <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
      Public Property K300_BEZEICHNUNG As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, K300View).K300_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](DirectCast(_container, K300View).K300_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BLGERSTDAT")> _
      Public Property K300_BLGERSTDAT As Date
        Get
          Return MyBase.Get(Of Date)(DirectCast(_container, K300View).K300_BLGERSTDATColumn)
        End Get
        Set(ByVal value As Date)
          MyBase.[Set](DirectCast(_container, K300View).K300_BLGERSTDATColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("BLGERSTUID")> _
      Public Property K300_BLGERSTUID As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, K300View).K300_BLGERSTUIDColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](DirectCast(_container, K300View).K300_BLGERSTUIDColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("GESBETRAG")> _
      Public Property K300_GESBETRAG As Decimal
        Get
          Return MyBase.Get(Of Decimal)(DirectCast(_container, K300View).K300_GESBETRAGColumn)
        End Get
        Set(ByVal value As Decimal)
          MyBase.[Set](DirectCast(_container, K300View).K300_GESBETRAGColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("OPERSTELLT")> _
      Public Property K300_OPERSTELLT As Integer
        Get
          Return MyBase.Get(Of Integer)(DirectCast(_container, K300View).K300_OPERSTELLTColumn)
        End Get
        Set(ByVal value As Integer)
          MyBase.[Set](DirectCast(_container, K300View).K300_OPERSTELLTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Writable as on K300Row; the value goes through the view column that CreateColumns built
      ''' over K300Table.PKEYColumn.
      ''' </summary>
      <System.ComponentModel.DisplayName("PKEY")> _
      Public Property K300_PKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, K300View).K300_PKEYColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](DirectCast(_container, K300View).K300_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayName("WÄHRSL")> _
      Public Property K300_WÄHRSL As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, K300View).K300_WÄHRSLColumn)
        End Get
        Set(ByVal value As String)
          MyBase.[Set](DirectCast(_container, K300View).K300_WÄHRSLColumn, value)
        End Set
      End Property

    End Class

  End Class

End Namespace
#Enable Warning BC42105, BC42106
