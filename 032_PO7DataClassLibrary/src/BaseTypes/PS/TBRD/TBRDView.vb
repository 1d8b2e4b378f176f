' Defines a typed model for TBRD records: a table with four string columns keyed by PKEY, a view
' that exposes the same columns under TBRD_-prefixed names, and two child tables of user-data rows
' that point back to their parent through REFPKEY. When the table is built from a document, it
' creates both child tables and then links its PKEY to each child's REFPKEY. The parameterless
' constructor that Clone uses skips those steps. Each parent row reaches its child row through a
' navigation property that looks the row up by REFPKEY and creates it if it is absent.
' LastModifiedBy and Author read and write VALUEDB and VALUE on those child rows, while view rows
' resolve their cells through the view columns that CreateColumns binds to the table columns.
Option Strict On

Imports PO7DataClassLibrary.BaseTypes.PS.TBRD
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections.Generic
Imports System.ComponentModel

Namespace BaseTypes.PS.TBRD
  Partial Public Class TBRDView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Columns "
    ''' <summary>
    ''' Each view column wraps exactly one TBRDTable column. These fields are assigned only in
    ''' CreateColumns, so they hold Nothing until that override has run.
    ''' </summary>
    Protected _TBRD_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _TBRD_PKEYColumn As ModelColumn(Of String, String)
    Protected _TBRD_SCHEMAColumn As ModelColumn(Of String, String)
    Protected _TBRD_TABLENAMEColumn As ModelColumn(Of String, String)
#End Region

#Region " Constructors "
    ''' <summary>
    ''' Builds a new TBRDTable through its document constructor, so the table the view sits on
    ''' already has its child tables and relations, and then delegates to the table constructor
    ''' below.
    ''' </summary>
    Public Sub New(ByVal document As TBRDDocument)
      Me.New(New TBRDTable(document))
    End Sub

    Public Sub New(ByVal mt As TBRDTable)
      ' The name "TBRD" passed here is the same key that CreateColumns uses to fetch the table
      ' from _tables.
      MyBase.New("TBRD", mt)
    End Sub

    ''' <summary>
    ''' Builds a view tied to a parent view row and a relation, using the same "TBRD" name as the
    ''' top-level constructors.
    ''' </summary>
    Public Sub New(ByVal parentRow As TBRDRowView, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("TBRD", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the constructor above, but takes a table row instead of a view row.
    ''' </summary>
    Public Sub New(ByVal parentRow As TBRDTable.TBRDRow, ByVal relation As ObroFen.Data.ModelRelation)
      MyBase.New("TBRD", parentRow, relation)
    End Sub

#End Region

#Region " Create Columns "
    ''' <summary>
    ''' Join table columns to View columns
    ''' </summary>
    ''' <remarks>
    ''' Normally, there is a 1 to 1 relation between tables and views
    ''' </remarks>
    Protected Overrides Sub CreateColumns()
      ' Under Option Strict, CType throws InvalidCastException if the "TBRD" entry is some other
      ' table type. If the entry is Nothing, the cast yields Nothing and the first column access
      ' below fails.
      Dim mt As TBRDTable = CType(_tables.Value("TBRD"), TBRDTable)
      ' Each view column gets the TBRD_ prefix and is bound to the matching table column. The add
      ' order here is BEZEICHNUNG, PKEY, SCHEMA, TABLENAME, which differs from the table's
      ' AddColumns order, where PKEY comes first.
      _TBRD_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("TBRD_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
      Columns.Add(_TBRD_BEZEICHNUNGColumn)
      _TBRD_PKEYColumn = New ModelColumn(Of String, String)("TBRD_PKEY", mt.PKEYColumn)
      Columns.Add(_TBRD_PKEYColumn)
      _TBRD_SCHEMAColumn = New ModelColumn(Of String, String)("TBRD_SCHEMA", mt.SCHEMAColumn)
      Columns.Add(_TBRD_SCHEMAColumn)
      _TBRD_TABLENAMEColumn = New ModelColumn(Of String, String)("TBRD_TABLENAME", mt.TABLENAMEColumn)
      Columns.Add(_TBRD_TABLENAMEColumn)
    End Sub
#End Region

#Region " Children Columns "
#End Region

#Region " Column Accessors "
    ''' <summary>
    ''' TBRDRowView reads and writes its cells through these four accessors. They return Nothing if
    ''' CreateColumns has not yet assigned the backing fields.
    ''' </summary>
    Public ReadOnly Property TBRD_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
      Get
        Return _TBRD_BEZEICHNUNGColumn
      End Get
    End Property
    Public ReadOnly Property TBRD_PKEYColumn() As ModelColumn(Of String, String)
      Get
        Return _TBRD_PKEYColumn
      End Get
    End Property
    Public ReadOnly Property TBRD_SCHEMAColumn() As ModelColumn(Of String, String)
      Get
        Return _TBRD_SCHEMAColumn
      End Get
    End Property
    Public ReadOnly Property TBRD_TABLENAMEColumn() As ModelColumn(Of String, String)
      Get
        Return _TBRD_TABLENAMEColumn
      End Get
    End Property
#End Region

#Region " NewRow "
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
      ' Every inner row is wrapped in a TBRDRowView that points back to this view. The cast throws
      ' InvalidCastException for any row that is not a TBRDTable.TBRDRow.
      Return New TBRDRowView(Me, CType(innerRow, TBRDTable.TBRDRow))
    End Function
#End Region

#Region " RowType "
    ''' <summary>
    ''' Return the view row type
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As Type
      Get
        ' Must name the same type that NewRow creates.
        Return GetType(TBRDRowView)
      End Get
    End Property
#End Region

  End Class

#Region " Table "

  Partial Public Class TBRDView
    ''' <summary>
    ''' Holds the stored TBRD rows. It owns the four column objects and, when built from a document,
    ''' the two user-data child tables and their relations.
    ''' </summary>
    Public Class TBRDTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
      ''' <summary>
      ''' The column fields are ReadOnly and assigned only in the constructors, so both constructors
      ''' must build all four before AddColumns reads them. PKEY is the only column flagged as
      ''' primary key.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
      Public ReadOnly SCHEMAColumn As ModelColumn(Of String)
      Public ReadOnly TABLENAMEColumn As ModelColumn(Of String)

#End Region

#Region " Constructors "
      ''' <summary>
      ''' Clone uses this constructor. It builds the same four columns but creates no child tables
      ''' and no relations, so a clone's rows have no USERDATAENIDBER or USERDATZUIDBER table of
      ''' their own through this path.
      ''' </summary>
      Protected Sub New()
        MyBase.New("TBRD")

        ' The columns must be constructed before AddColumns, which adds whatever the fields hold
        ' at that moment. Calling it earlier would add Nothing four times.
        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
        SCHEMAColumn = New ModelColumn(Of String)("SCHEMA")
        TABLENAMEColumn = New ModelColumn(Of String)("TABLENAME")

        AddColumns()
        InitClass()
      End Sub
      Public Sub New(ByVal document As TBRDDocument)
        ' The document-bound constructor. Its order is columns, then AddColumns, then child
        ' tables, then relations, then InitClass.
        MyBase.New("TBRD", document)

        PKEYColumn = New ModelColumn(Of String)("PKEY")
        PKEYColumn.IsPKey = True
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")
        SCHEMAColumn = New ModelColumn(Of String)("SCHEMA")
        TABLENAMEColumn = New ModelColumn(Of String)("TABLENAME")

        AddColumns()
        ' The child tables are created before the two CreateRelation calls, because each
        ' relation's child side is found by child table name and column name (for example
        ' "USERDATAENIDBER", "REFPKEY").
        CreateChildTables()
        ' Links this table's PKEY to the child's REFPKEY, so a child row belongs to the parent
        ' whose PKEY equals its REFPKEY. The same pattern is repeated for USERDATZUIDBER on the
        ' next line.
        CreateRelation("TBRD_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("TBRD_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

        ' InitClass runs last, once the columns, children and relations are all in place.
        InitClass()

      End Sub
#End Region

#Region " Clone "
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Builds the copy through the parameterless constructor, so the new table has no children
        ' or relations of its own, and then passes it to InitClone.
        Return InitClone(New TBRDTable)
      End Function
#End Region

#Region " Add Columns "
      ''' <summary>
      ''' Adds the columns in key-first order. It relies on the constructor having already assigned
      ''' every column field.
      ''' </summary>
      Protected Sub AddColumns()
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)
        Columns.Add(SCHEMAColumn)
        Columns.Add(TABLENAMEColumn)
      End Sub
#End Region

#Region " Create Child Tables "
      ''' <summary>
      ''' Each child table receives this table as its parent. The instances are kept only in locals,
      ''' so after this method they are reachable only through whatever the child's base constructor
      ''' records for the parent.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim USERDATAENIDBERTableChild As New TBRDView.USERDATAENIDBERTable(Me)
        Dim USERDATZUIDBERTableChild As New TBRDView.USERDATZUIDBERTable(Me)
      End Sub
#End Region

#Region " Create View "
      ''' <summary>
      ''' Both arguments are ignored. The result is always a top-level TBRDView over this table, not
      ''' a view limited to parentRow.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                          ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
        Return New TBRDView(Me)
      End Function
#End Region

#Region " Create Row "
      ''' <summary>
      ''' Init the result row with the default value.
      ''' </summary>
      ''' <param name="result">The row to be initialized</param>
      ''' <returns>The reference of the initialized row</returns>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Every new TBRD row starts with the shared initialPrimaryKeyValue as its key. The child
        ' tables differ: they seed the key from the row's own RowIdentifier.
        result.Item(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Creates and initialises a row without calling AddRow here. The navigation properties
        ' below follow NewRow with an explicit AddRow.
        Return InitRow(New TBRDRow(Me))
      End Function
#End Region

#Region " RowType "
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(TBRDRow)
        End Get
      End Property
#End Region

#Region " TableKind "
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports Normal for this table. Its two child tables report UserData instead.
          Return PatConstants.enumTableKind.Normal
        End Get
      End Property
#End Region

#Region " Table Row "
      ''' <summary>
      ''' A typed row of TBRDTable. Every accessor casts _container to TBRDTable, so an instance
      ''' only works while it belongs to such a table.
      ''' </summary>
      Public Class TBRDRow
        Inherits ObroFen.Data.ModelRow

#Region " Constructor "
        Public Sub New(ByVal table As TBRDTable)
          MyBase.New(table)
        End Sub
#End Region

#Region " Typed Columns Accessors "
        ''' <summary>
        ''' Column PKEY, String, Default: 
        ''' </summary>
        Public Property PKEY() As String
          Get
            ' Reads through the container's own PKEYColumn object rather than by column name. The
            ' other typed accessors follow the same pattern.
            Return Me.Get(CType(_container, TBRDTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, TBRDTable).PKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Column BEZEICHNUNG, String, Default: 
        ''' </summary>
        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(CType(_container, TBRDTable).BEZEICHNUNGColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, TBRDTable).BEZEICHNUNGColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Column SCHEMA, String, Default: 
        ''' </summary>
        Public Property SCHEMA() As String
          Get
            Return Me.Get(CType(_container, TBRDTable).SCHEMAColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, TBRDTable).SCHEMAColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Column TABLENAME, String, Default: 
        ''' </summary>
        Public Property TABLENAME() As String
          Get
            Return Me.Get(CType(_container, TBRDTable).TABLENAMEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(_container, TBRDTable).TABLENAMEColumn, value)
          End Set
        End Property


#End Region

#Region " Navigation Methods "
        ''' <summary>
        ''' Returns the one USERDATAENIDBER row that belongs to this row and creates it on first
        ''' use. Even a plain read can therefore add a row to the child table. For example, a parent
        ''' with PKEY "A" finds every child whose REFPKEY is "A". If there are none, it adds one
        ''' with a fresh GUID key and REFPKEY "A". If several match, the first in the index result
        ''' wins.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As TBRDView.USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            ' The child table is fetched by name. The cast assumes the entry is a
            ' USERDATAENIDBERTable.
            Dim cTable As TBRDView.USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), TBRDView.USERDATAENIDBERTable)
            ' The child rows are looked up through the index on REFPKEY, using this row's current
            ' PKEY as the value to search for.
            Dim ixs As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(PKEY)
            If ixs.Count <> 0 Then
              ' ok, on en a deja un. 
              Return CType(ixs(0), TBRDView.USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              ' on va en creer un
              Dim u As TBRDView.USERDATAENIDBERTable.USERDATAENIDBERRow = CType(cTable.NewRow, TBRDView.USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' The "N" format gives 32 hex digits with no hyphens. It replaces the RowIdentifier
              ' key that InitRow assigned.
              u.PKEY = System.Guid.NewGuid.ToString("N")
              ' This line ties the new child row to this parent. The relation built in the
              ' TBRDTable constructor joins on the same pair of columns.
              u.REFPKEY = Me.PKEY
              ' The row is added to the child table before it is returned, so it is stored in that
              ' table rather than existing only as the return value.
              cTable.AddRow(u)
              Return u
            End If
          End Get
        End Property

        ''' <summary>
        ''' Exposes VALUEDB of the USERDATAENIDBER child row. The getter creates that row if it is
        ''' missing. The setter writes VALUEDB and VALUE together, and only when Compare.String
        ''' reports that the new value differs from the current VALUEDB, so assigning an equal value
        ''' leaves the row untouched.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates USERDATAENIDBER_Row once, so the comparison and both assignments all
            ' act on the same child row.
            With USERDATAENIDBER_Row
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE, which the LastModifiedBy setter keeps equal to VALUEDB. The two can
        ''' differ only if VALUE is set directly on the child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Works like USERDATAENIDBER_Row but uses the USERDATZUIDBER child table: it finds the row
        ''' by REFPKEY equal to this PKEY, or adds a new row with a GUID key. Author and Author_DESC
        ''' read through this property.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As TBRDView.USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim cTable As TBRDView.USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), TBRDView.USERDATZUIDBERTable)
            Dim ixs As ObroFen.Data.Collections.ModelRowCollection = cTable.IndexContainer.GetIndex(cTable.REFPKEYColumn).Rows(PKEY)
            If ixs.Count <> 0 Then
              ' ok, on en a deja un. 
              Return CType(ixs(0), TBRDView.USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' on va en creer un
              Dim u As TBRDView.USERDATZUIDBERTable.USERDATZUIDBERRow = CType(cTable.NewRow, TBRDView.USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' The GUID in "N" format replaces the RowIdentifier-based key set by InitRow.
              u.PKEY = System.Guid.NewGuid.ToString("N")
              u.REFPKEY = Me.PKEY
              cTable.AddRow(u)
              Return u
            End If
          End Get
        End Property

        ''' <summary>
        ''' Exposes VALUEDB of the USERDATZUIDBER child row, with the same rules as LastModifiedBy.
        ''' Reading may create the child row, and writing changes VALUEDB and VALUE only when
        ''' Compare.String finds a difference.
        ''' </summary>
        Public Property Author() As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' A single evaluation of USERDATZUIDBER_Row serves the comparison and both
            ' assignments.
            With USERDATZUIDBER_Row
              If ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) = False Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the USERDATZUIDBER row, which the Author setter keeps in step with
        ''' VALUEDB.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property

#End Region

      End Class
#End Region

    End Class

  End Class

#End Region

#Region " View Row "
  Partial Public Class TBRDView
    Partial Public Class TBRDRowView
      Inherits ObroFen.Data.ModelRowView

#Region " Column Accessors "
      ''' <summary>
      ''' Reads and writes through the view column, which is bound to the table column. DisplayName
      ''' removes the TBRD_ prefix for System.ComponentModel consumers, so TBRD_BEZEICHNUNG is shown
      ''' as "BEZEICHNUNG".
      ''' </summary>
      <DisplayName("BEZEICHNUNG")> Public Property TBRD_BEZEICHNUNG() As String
        Get
          ' The cast requires the row's container to be a TBRDView, and that view's CreateColumns
          ' must already have run, or the column is Nothing.
          Return Me.Get(CType(_container, TBRDView).TBRD_BEZEICHNUNGColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, TBRDView).TBRD_BEZEICHNUNGColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "PKEY". Writing here goes through the view column to the table's primary key
      ''' column.
      ''' </summary>
      <DisplayName("PKEY")> Public Property TBRD_PKEY() As String
        Get
          Return Me.Get(CType(_container, TBRDView).TBRD_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, TBRDView).TBRD_PKEYColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "SCHEMA" and backed by the table's SCHEMA column.
      ''' </summary>
      <DisplayName("SCHEMA")> Public Property TBRD_SCHEMA() As String
        Get
          Return Me.Get(CType(_container, TBRDView).TBRD_SCHEMAColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, TBRDView).TBRD_SCHEMAColumn, value)
        End Set
      End Property
      ''' <summary>
      ''' Shown as "TABLENAME" and backed by the table's TABLENAME column.
      ''' </summary>
      <DisplayName("TABLENAME")> Public Property TBRD_TABLENAME() As String
        Get
          Return Me.Get(CType(_container, TBRDView).TBRD_TABLENAMEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(_container, TBRDView).TBRD_TABLENAMEColumn, value)
        End Set
      End Property
#End Region

    End Class
  End Class
#End Region

#Region " Child Tables "

#Region " USERDATAENIDBER "
  Partial Public Class TBRDView
#Region " Table "
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

        '''<summary>KEY COLUMN</summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>PARENT KEY</summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>ROW INDEX</summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        '''<summary>USERDATA Name</summary>
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Specification</summary>
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Modifier Specification</summary>
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Text String Specification</summary>
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Name</summary>
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>UserData Value Definition</summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Specification Mapping</summary>
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Modifier Specification</summary>
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Modifier Mapping</summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Name Mapping</summary>
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region " Constructor "
      ''' <summary>
      ''' Clone uses this constructor. Unlike the constructor below, it passes no parent table to
      ''' the base class.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")

          PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
          ' IDX is the only Integer column and the only one built with a second argument, 0. Every
          ' other column is a String built from its name alone.
          IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
          IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
          IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
          IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
          IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
          IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
          VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
          VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
          VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
          VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
          VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      Public Sub New(ByVal parentTable As TBRDView.TBRDTable)
        ' Builds the table with TBRDTable as its parent. This is the constructor that
        ' TBRDTable.CreateChildTables calls, and it creates the same thirteen columns.
        MyBase.New("USERDATAENIDBER", parentTable)

          PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
          IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
          IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
          IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
          IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
          IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
          IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
          VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
          VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
          VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
          VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
          VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub
#End Region

#Region " Clone "
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' Builds the copy through the parentless constructor and passes it to InitClone.
        Return InitClone(New USERDATAENIDBERTable)
      End Function
#End Region

#Region " Columns "
      ''' <summary>
      ''' Adds the columns in field order, with PKEY first. All thirteen fields must already be
      ''' assigned when this runs.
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
#End Region

#Region " Init Row "
      ''' <summary>
      ''' Init the result row with the default value.
      ''' </summary>
      ''' <param name="result">The row to be initialized</param>
      ''' <returns>The reference of the initialized row</returns>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' Seeds the key with the row's own RowIdentifier. The navigation property in TBRDRow then
        ' overwrites it with a GUID string before adding the row.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Returns an initialised row that has not been added to the table. TBRDRow adds it
        ' explicitly with AddRow.
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function
#End Region

#Region " RowType "
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property
#End Region

#Region " TableKind "
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Marks this table as UserData, which sets it apart from the Normal parent table.
          Return PatConstants.enumTableKind.UserData
        End Get
      End Property
#End Region

#Region " Table Row "
      ''' <summary>
      ''' A typed user-data row. Every accessor casts _container to USERDATAENIDBERTable, so the row
      ''' must belong to that table.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region " Constructor "
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region " Typed Columns Accessors "
            '''<summary>KEY COLUMN</summary>
            Public Property PKEY() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
              End Set
            End Property

            '''<summary>PARENT KEY</summary>
            Public Property REFPKEY() As String
              Get
                ' REFPKEY holds the parent TBRD row's PKEY. The parent's navigation property
                ' searches its index on this column.
                Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
              End Set
            End Property

            '''<summary>ROW INDEX</summary>
            Public Property IDX() As Integer
              Get
                ' The Integer accessor over the IDX column, which is built with 0 as its extra
                ' constructor argument.
                Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
              End Get
              Set(ByVal value As Integer)
                Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
              End Set
            End Property

            '''<summary>USERDATA Name</summary>
            Public Property ID() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
              End Set
            End Property

            '''<summary>Datatype Specification</summary>
            Public Property IDFIC() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
              End Set
            End Property

            '''<summary>Datatype Modifier Specification</summary>
            Public Property IDQMODE() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
              End Set
            End Property

            '''<summary>Text String Specification</summary>
            Public Property IDINFOCONDPARAM() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
              End Set
            End Property

            '''<summary>Datatype Name</summary>
            Public Property IDDB() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
              End Set
            End Property

            '''<summary>UserData Value Definition</summary>
            Public Property VALUE() As String
              Get
                ' LastModifiedBy_DESC reads this column, and the LastModifiedBy setter writes it
                ' together with VALUEDB.
                Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
              End Get
              Set(ByVal newValue As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
              End Set
            End Property

            '''<summary>Datatype Specification Mapping</summary>
            Public Property VALUEFIC() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
              End Set
            End Property

            '''<summary>Datatype Modifier Specification</summary>
            Public Property VALUEQMODE() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
              End Set
            End Property

            '''<summary>Datatype Modifier Mapping</summary>
            Public Property VALUEINFOCONDPARAM() As String
              Get
                Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
              End Set
            End Property

            '''<summary>Datatype Name Mapping</summary>
            Public Property VALUEDB() As String
              Get
                ' LastModifiedBy reads this column, and its setter compares against it before
                ' writing.
                Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
              End Set
            End Property


#End Region

#Region " Navigation Methods "
#End Region

      End Class
#End Region
    End Class
#End Region
  End Class
#End Region

#Region " USERDATZUIDBER "
  Partial Public Class TBRDView
#Region " Table "
    ''' <summary>
    ''' The second user-data child table, with the same thirteen-column layout as
    ''' USERDATAENIDBERTable. TBRDRow.USERDATZUIDBER_Row creates and reads its rows, and Author and
    ''' Author_DESC use VALUEDB and VALUE.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

        '''<summary>KEY COLUMN</summary>
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>PARENT KEY</summary>
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>ROW INDEX</summary>
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        '''<summary>USERDATA Name</summary>
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Specification</summary>
        Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Modifier Specification</summary>
        Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Text String Specification</summary>
        Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Name</summary>
        Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>UserData Value Definition</summary>
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Specification Mapping</summary>
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Modifier Specification</summary>
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Modifier Mapping</summary>
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        '''<summary>Datatype Name Mapping</summary>
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

#Region " Constructor "
      ''' <summary>
      ''' Clone uses this parentless constructor. It builds the same columns as the parent-bound
      ''' constructor below.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")

          PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
          ' As in the sibling table, IDX is the Integer column built with 0 as its extra argument.
          IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
          IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
          IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
          IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
          IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
          IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
          VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
          VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
          VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
          VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
          VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub

      Public Sub New(ByVal parentTable As TBRDView.TBRDTable)
        ' TBRDTable.CreateChildTables calls this constructor, passing the parent table to the base
        ' class under the name "USERDATZUIDBER".
        MyBase.New("USERDATZUIDBER", parentTable)

          PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
          PKEYColumn.IsPKey = True
          REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
          IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
          IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
          IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
          IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
          IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
          IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
          VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
          VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
          VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
          VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
          VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

        AddColumns()
        InitClass()

      End Sub
#End Region

#Region " Clone "
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        ' The copy starts from the parentless constructor before being passed to InitClone.
        Return InitClone(New USERDATZUIDBERTable)
      End Function
#End Region

#Region " Columns "
      ''' <summary>
      ''' Adds the columns key-first. It relies on the constructors having assigned every field
      ''' beforehand.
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
#End Region

#Region " Init Row "
      ''' <summary>
      ''' Init the result row with the default value.
      ''' </summary>
      ''' <param name="result">The row to be initialized</param>
      ''' <returns>The reference of the initialized row</returns>
      Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        ' The initial key is the row's RowIdentifier. TBRDRow.USERDATZUIDBER_Row replaces it with
        ' a GUID string before calling AddRow.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function
      Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
        ' Does not add the row to the table. The caller must call AddRow, as the navigation
        ' property does.
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function
#End Region

#Region " RowType "
      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property
#End Region

#Region " TableKind "
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          ' Reports UserData, the same as the sibling child table.
          Return PatConstants.enumTableKind.UserData
        End Get
      End Property
#End Region

#Region " Table Row "
      ''' <summary>
      ''' A typed row of USERDATZUIDBERTable. Its accessors cast _container to that table type.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region " Constructor "
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region " Typed Columns Accessors "
            '''<summary>KEY COLUMN</summary>
            Public Property PKEY() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
              End Set
            End Property

            '''<summary>PARENT KEY</summary>
            Public Property REFPKEY() As String
              Get
                ' Holds the owning TBRD row's PKEY. The parent's navigation property matches it
                ' through the REFPKEY index.
                Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
              End Set
            End Property

            '''<summary>ROW INDEX</summary>
            Public Property IDX() As Integer
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
              End Get
              Set(ByVal value As Integer)
                Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
              End Set
            End Property

            '''<summary>USERDATA Name</summary>
            Public Property ID() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
              End Set
            End Property

            '''<summary>Datatype Specification</summary>
            Public Property IDFIC() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
              End Set
            End Property

            '''<summary>Datatype Modifier Specification</summary>
            Public Property IDQMODE() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
              End Set
            End Property

            '''<summary>Text String Specification</summary>
            Public Property IDINFOCONDPARAM() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
              End Set
            End Property

            '''<summary>Datatype Name</summary>
            Public Property IDDB() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
              End Set
            End Property

            '''<summary>UserData Value Definition</summary>
            Public Property VALUE() As String
              Get
                ' Author_DESC returns this column, and the Author setter keeps it equal to
                ' VALUEDB.
                Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
              End Get
              Set(ByVal newValue As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
              End Set
            End Property

            '''<summary>Datatype Specification Mapping</summary>
            Public Property VALUEFIC() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
              End Set
            End Property

            '''<summary>Datatype Modifier Specification</summary>
            Public Property VALUEQMODE() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
              End Set
            End Property

            '''<summary>Datatype Modifier Mapping</summary>
            Public Property VALUEINFOCONDPARAM() As String
              Get
                Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
              End Set
            End Property

            '''<summary>Datatype Name Mapping</summary>
            Public Property VALUEDB() As String
              Get
                ' Author returns this column, and its setter writes here only when Compare.String
                ' finds the value has changed.
                Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
              End Get
              Set(ByVal value As String)
                Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
              End Set
            End Property


#End Region

#Region " Navigation Methods "
#End Region

      End Class
#End Region
    End Class
#End Region
  End Class
#End Region

#End Region

End Namespace
