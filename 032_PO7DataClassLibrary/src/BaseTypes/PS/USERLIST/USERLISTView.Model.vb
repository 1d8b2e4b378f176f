' Defines a model view that presents USERLIST rows together with columns of their LISTPKEY child
' table. It also defines the USERLIST table and the three child tables it owns (USERDATZUIDBER,
' USERDATAENIDBER and LISTPKEY), each linked to USERLIST by matching its REFPKEY to the parent's
' PKEY. Building a USERLISTTable from a document adds its columns, creates the child tables,
' creates the three relations, and only then calls InitClass. The view's CreateColumns looks both
' tables up by name and wraps their columns in view columns, which USERLISTRowView reads and
' writes through typed accessors. On USERLISTRow, the Author, LastModifiedBy and LISTPKEY
' properties each find the first child row whose REFPKEY equals the row's PKEY, create and add one
' if none exists, and write a changed value into both the child's VALUEDB and VALUE.
Option Explicit On

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Filters.Extensions
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.USERLIST
  Partial Public Class USERLISTView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Model Columns"
    ''' <summary>
    ''' View columns, one for each table column the view exposes: the first five wrap USERLIST
    ''' columns and the last five wrap LISTPKEY columns. Each stays Nothing until CreateColumns
    ''' assigns it. Each is exposed through the read-only accessor of the same name without the
    ''' leading underscore.
    ''' </summary>
    Protected _USERLIST_CONTEXTColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The two Int32 view columns get 0 as their last constructor argument in CreateColumns, where
    ''' the String columns get Nothing. This mirrors the 0 given to COPYMODE and DOMAINRESTRICTION
    ''' in USERLISTTable.
    ''' </summary>
    Protected _USERLIST_COPYMODEColumn As ModelColumn(Of Int32, Int32)
    Protected _USERLIST_DOMAINRESTRICTIONColumn As ModelColumn(Of Int32, Int32)
    Protected _USERLIST_PKEYColumn As ModelColumn(Of String, String)
    Protected _USERLIST_USERIDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' From here on the fields draw on the LISTPKEY child table rather than USERLIST. That table's
    ''' PKEY, REFPKEY and IDX columns have no view column.
    ''' </summary>
    Protected _LISTPKEY_VALUEColumn As ModelColumn(Of String, String)
    Protected _LISTPKEY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _LISTPKEY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LISTPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LISTPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Builds a fresh USERLISTTable for the document and hands it to the table overload. The
    ''' table's columns, child tables and relations are therefore complete before the view's base
    ''' constructor receives it.
    ''' </summary>
    Public Sub New(ByVal document As USERLISTDocument)
      MyClass.New(New USERLISTTable(document))
    End Sub

    ''' <summary>
    ''' Wraps an existing table under the view name "USERLIST". Unlike the document overload, no new
    ''' table, child tables or relations are created here.
    ''' </summary>
    Public Sub New(ByVal mt As USERLISTTable)
      MyBase.New("USERLIST", mt)
    End Sub

    ''' <summary>
    ''' Binds the view to a parent row and relation instead of a table. Both parent-row overloads
    ''' pass the same view name and differ only in whether the parent arrives as a row view or as a
    ''' raw USERLISTRow.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERLISTRowView, ByVal relation As ModelRelation)
      MyBase.New("USERLIST", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As USERLISTTable.USERLISTRow, ByVal relation As ModelRelation)
      MyBase.New("USERLIST", parentRow, relation)
    End Sub
#End Region

#Region "ModelView Column-Initialization"
    ''' <summary>
    ''' Builds the ten view columns, five from USERLIST followed by five from LISTPKEY. The order of
    ''' the Add calls is the order of the view's columns. Both tables are fetched from _tables by
    ''' name, so the entries "USERLIST" and "LISTPKEY" must hold objects of these table types. If an
    ''' entry holds another type, CType throws InvalidCastException.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
      ' The stored object must be a USERLISTTable. Its CONTEXT, COPYMODE, DOMAINRESTRICTION, PKEY
      ' and USERID columns are wrapped below, in alphabetical order rather than the table's own
      ' column order.
      Dim _usERLISTT As USERLISTTable = CType(Me._tables.Value("USERLIST"), USERLISTTable)
      ' The LISTPKEY table supplies VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE
      ' for the view.
      Dim _lISTPKEYT As LISTPKEYTable = CType(Me._tables.Value("LISTPKEY"), LISTPKEYTable)
      ' Modelcolumn "USERLIST_CONTEXT"
      Me._USERLIST_CONTEXTColumn = New ModelColumn(Of String, String)("USERLIST_CONTEXT",
                                                _usERLISTT.CONTEXTColumn,
                                                 Nothing,
                                                 Nothing)
      ' Each typed column is added to Columns as ModelColumn, so the position of this call fixes
      ' its position in the view. The typed field is kept for the strongly typed accessors used by
      ' USERLISTRowView.
      Me.Columns.Add(DirectCast(Me._USERLIST_CONTEXTColumn, ModelColumn))
      ' Modelcolumn "USERLIST_COPYMODE"
      Me._USERLIST_COPYMODEColumn = New ModelColumn(Of Int32, Int32)("USERLIST_COPYMODE",
                                                _usERLISTT.COPYMODEColumn,
                                                 Nothing,
                                                 0)
      ' COPYMODE is paired with 0 rather than Nothing, matching the Int32 type and the 0 of the
      ' underlying table column.
      Me.Columns.Add(DirectCast(Me._USERLIST_COPYMODEColumn, ModelColumn))
      ' Modelcolumn "USERLIST_DOMAINRESTRICTION"
      Me._USERLIST_DOMAINRESTRICTIONColumn = New ModelColumn(Of Int32, Int32)("USERLIST_DOMAINRESTRICTION",
                                                _usERLISTT.DOMAINRESTRICTIONColumn,
                                                 Nothing,
                                                 0)
      ' Same Int32 pattern as COPYMODE, again with 0 as the last argument.
      Me.Columns.Add(DirectCast(Me._USERLIST_DOMAINRESTRICTIONColumn, ModelColumn))
      ' Modelcolumn "USERLIST_PKEY"
      Me._USERLIST_PKEYColumn = New ModelColumn(Of String, String)("USERLIST_PKEY",
                                                _usERLISTT.PKEYColumn,
                                                 Nothing,
                                                 Nothing)
      ' Wraps the table's primary-key column, the one USERLISTTable marks with IsPKey.
      Me.Columns.Add(DirectCast(Me._USERLIST_PKEYColumn, ModelColumn))
      ' Modelcolumn "USERLIST_USERID"
      Me._USERLIST_USERIDColumn = New ModelColumn(Of String, String)("USERLIST_USERID",
                                                _usERLISTT.USERIDColumn,
                                                 Nothing,
                                                 Nothing)
      ' USERID is the last USERLIST column added; every column added after it wraps a LISTPKEY
      ' column.
      Me.Columns.Add(DirectCast(Me._USERLIST_USERIDColumn, ModelColumn))
      ' Modelcolumn "LISTPKEY_VALUE"
      Me._LISTPKEY_VALUEColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUE",
                                                _lISTPKEYT.VALUEColumn,
                                                 Nothing,
                                                 Nothing)
      ' Wraps the child's VALUE column, which is the field USERLISTRow.LISTPKEY_DESC returns.
      ' USERLISTRowView labels it "LISTPKEY_DESC" for that reason.
      Me.Columns.Add(DirectCast(Me._LISTPKEY_VALUEColumn, ModelColumn))
      ' Modelcolumn "LISTPKEY_VALUEDB"
      Me._LISTPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEDB",
                                                _lISTPKEYT.VALUEDBColumn,
                                                 Nothing,
                                                 Nothing)
      ' Wraps VALUEDB, the field USERLISTRow.LISTPKEY reads and compares before writing.
      ' USERLISTRowView labels it "LISTPKEY".
      Me.Columns.Add(DirectCast(Me._LISTPKEY_VALUEDBColumn, ModelColumn))
      ' Modelcolumn "LISTPKEY_VALUEFIC"
      Me._LISTPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEFIC",
                                                _lISTPKEYT.VALUEFICColumn,
                                                 Nothing,
                                                 Nothing)
      ' VALUEFIC has no row-level counterpart on USERLISTRow; the view is the only place it
      ' surfaces for this parent.
      Me.Columns.Add(DirectCast(Me._LISTPKEY_VALUEFICColumn, ModelColumn))
      ' Modelcolumn "LISTPKEY_VALUEINFOCONDPARAM"
      Me._LISTPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEINFOCONDPARAM",
                                                _lISTPKEYT.VALUEINFOCONDPARAMColumn,
                                                 Nothing,
                                                 Nothing)
      ' VALUEINFOCONDPARAM follows the same pattern as VALUEFIC.
      Me.Columns.Add(DirectCast(Me._LISTPKEY_VALUEINFOCONDPARAMColumn, ModelColumn))
      ' Modelcolumn "LISTPKEY_VALUEQMODE"
      Me._LISTPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEQMODE",
                                                _lISTPKEYT.VALUEQMODEColumn,
                                                 Nothing,
                                                 Nothing)
      ' VALUEQMODE is the last column added, so it is the last column of the view.
      Me.Columns.Add(DirectCast(Me._LISTPKEY_VALUEQMODEColumn, ModelColumn))
    End Sub
#End Region

#Region "ModelView Column-Accessor"
    ''' <summary>
    ''' The accessors below return the fields assigned in CreateColumns. Each uses VB's assignment
    ''' to the property name as its return value and yields Nothing if read before CreateColumns has
    ''' run.
    ''' </summary>
    Public ReadOnly Property USERLIST_CONTEXTColumn() As ModelColumn(Of String, String)
      Get
        USERLIST_CONTEXTColumn = Me._USERLIST_CONTEXTColumn
      End Get
    End Property


    ''' <summary>
    ''' Typed as ModelColumn(Of Int32, Int32), so values read through it need no conversion from
    ''' String.
    ''' </summary>
    Public ReadOnly Property USERLIST_COPYMODEColumn() As ModelColumn(Of Int32, Int32)
      Get
        USERLIST_COPYMODEColumn = Me._USERLIST_COPYMODEColumn
      End Get
    End Property


    Public ReadOnly Property USERLIST_DOMAINRESTRICTIONColumn() As ModelColumn(Of Int32, Int32)
      Get
        USERLIST_DOMAINRESTRICTIONColumn = Me._USERLIST_DOMAINRESTRICTIONColumn
      End Get
    End Property


    Public ReadOnly Property USERLIST_PKEYColumn() As ModelColumn(Of String, String)
      Get
        USERLIST_PKEYColumn = Me._USERLIST_PKEYColumn
      End Get
    End Property


    Public ReadOnly Property USERLIST_USERIDColumn() As ModelColumn(Of String, String)
      Get
        USERLIST_USERIDColumn = Me._USERLIST_USERIDColumn
      End Get
    End Property


    Public ReadOnly Property LISTPKEY_VALUEColumn() As ModelColumn(Of String, String)
      Get
        LISTPKEY_VALUEColumn = Me._LISTPKEY_VALUEColumn
      End Get
    End Property


    Public ReadOnly Property LISTPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
      Get
        LISTPKEY_VALUEDBColumn = Me._LISTPKEY_VALUEDBColumn
      End Get
    End Property


    Public ReadOnly Property LISTPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
      Get
        LISTPKEY_VALUEFICColumn = Me._LISTPKEY_VALUEFICColumn
      End Get
    End Property


    Public ReadOnly Property LISTPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
      Get
        LISTPKEY_VALUEINFOCONDPARAMColumn = Me._LISTPKEY_VALUEINFOCONDPARAMColumn
      End Get
    End Property


    Public ReadOnly Property LISTPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
      Get
        LISTPKEY_VALUEQMODEColumn = Me._LISTPKEY_VALUEQMODEColumn
      End Get
    End Property

#End Region

#Region "ModelView Row-Initialization"
    ''' <summary>
    ''' Wraps a table row in a USERLISTRowView bound to this view. DirectCast throws
    ''' InvalidCastException if innerRow is not a USERLISTRow, so this view only accepts rows
    ''' produced by a USERLISTTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
      Return New USERLISTRowView(Me, DirectCast(innerRow, USERLISTTable.USERLISTRow))
    End Function

    ''' <summary>
    ''' Reports USERLISTRowView, the same type NewRow returns.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
      Get
        Return GetType(USERLISTRowView)
      End Get
    End Property
#End Region

#Region "Model Tables"
    ''' <summary>
    ''' Table for USERLIST itself. It holds five columns with PKEY as primary key and owns the three
    ''' child tables whose REFPKEY refers to that key.
    ''' </summary>
    Public Class USERLISTTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Model Columns"
#Region "Property PKEY (PK)"
      ''' <summary>
      ''' IsPKey marks this as the table's key. InitRow writes initialPrimaryKeyValue into it, and
      ''' child rows created by USERLISTRow copy its value into their REFPKEY.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY",
                                                      Nothing) With {.IsPKey = True}
#End Region
#Region "Property USERID"
      ''' <summary>
      ''' USERID and CONTEXT are plain String columns created with Nothing as their second argument.
      ''' </summary>
      Public ReadOnly USERIDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERID",
                                                      Nothing)
#End Region
#Region "Property CONTEXT"
      Public ReadOnly CONTEXTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("CONTEXT",
                                                      Nothing)
#End Region
#Region "Property COPYMODE"
      ''' <summary>
      ''' Int32 columns take 0 as the second constructor argument, where String columns take
      ''' Nothing.
      ''' </summary>
      Public ReadOnly COPYMODEColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("COPYMODE",
                                                      0)
#End Region
#Region "Property DOMAINRESTRICTION"
      Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("DOMAINRESTRICTION",
                                                      0)
#End Region
#End Region

#Region "Contructors"
      ''' <summary>
      ''' Creates a bare table with columns but no child tables or relations. Clone uses this
      ''' constructor to build the instance it hands to InitClone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERLIST")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Builds a document-bound table, and the order of steps matters. Columns come first because
      ''' the relations look up this table's PKEY by name. Child tables come next because each
      ''' relation names a REFPKEY column of one of them. InitClass runs last, once the structure is
      ''' in place.
      ''' </summary>
      Public Sub New(ByVal document As USERLISTDocument)
        MyBase.New("USERLIST", document)
        Me.AddColumns()
        Me.CreateChildTables()
        ' Pairs PKEY here with REFPKEY in USERDATZUIDBER. This is the same pairing
        ' USERDATZUIDBER_Row uses when it searches that table's REFPKEY index.
        Me.CreateRelation("USERLIST_USERDATZUIDBER",
                          Me.Columns.Column("PKEY"),
                          Me.Column("USERDATZUIDBER", "REFPKEY"),
                          True)

        ' Same pairing for USERDATAENIDBER, the table behind LastModifiedBy.
        Me.CreateRelation("USERLIST_USERDATAENIDBER",
                          Me.Columns.Column("PKEY"),
                          Me.Column("USERDATAENIDBER", "REFPKEY"),
                          True)

        ' Same pairing for LISTPKEY, the child table whose value columns the view also flattens
        ' into its own columns.
        Me.CreateRelation("USERLIST_LISTPKEY",
                          Me.Columns.Column("PKEY"),
                          Me.Column("LISTPKEY", "REFPKEY"),
                          True)

        ' InitClass runs after all three relations exist, matching the order used by the
        ' parameterless constructor, which has no relations.
        Me.InitClass()
      End Sub
#End Region

#Region "Clone-function"
      ''' <summary>
      ''' Clones through a new parameterless instance, so the instance passed to InitClone has
      ''' columns but no child tables or relations of its own.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERLISTTable)
      End Function
#End Region

#Region "Added Model Columns"
      ''' <summary>
      ''' Registration order fixes the table's column order: PKEY, USERID, CONTEXT, COPYMODE,
      ''' DOMAINRESTRICTION. Both constructors call this first, before anything that looks up a
      ''' column by name.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.USERIDColumn)
        Me.Columns.Add(Me.CONTEXTColumn)
        Me.Columns.Add(Me.COPYMODEColumn)
        Me.Columns.Add(Me.DOMAINRESTRICTIONColumn)
      End Sub
#End Region

#Region "Create Child-Tables"
      ''' <summary>
      ''' Constructs the three child tables with this table as their parent. The document
      ''' constructor calls this before creating relations. It is Overridable, but the relations in
      ''' that constructor still name these three tables, so an override must keep tables with those
      ''' names and REFPKEY columns.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        Dim _userDATZUIDBER As New USERLISTView.USERDATZUIDBERTable(Me)
        Dim _userDATAENIDBER As New USERLISTView.USERDATAENIDBERTable(Me)
        Dim _lISTPKEY As New LISTPKEYTable(Me)
      End Sub
#End Region


#Region "ModelTable Row-Initialization"
      ''' <summary>
      ''' Returns a new view over this table, built through the USERLISTView(USERLISTTable)
      ''' constructor. The relation and parent row arguments are not passed on.
      ''' </summary>
      Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New USERLISTView(Me)
      End Function

      ''' <summary>
      ''' Seeds each new row's primary key with the shared initialPrimaryKeyValue, whereas the child
      ''' tables use each row's RowIdentifier. A USERLIST row keeps that value until PKEY is set.
      ''' Any child row created through the _Row accessors in the meantime copies it into REFPKEY.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
        Return result
      End Function

      ''' <summary>
      ''' Rows made here pass through InitRow before being returned, so they carry the initial key
      ''' from the start.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERLISTRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERLISTRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports NONE, while each of the three child tables reports VALUE.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          TableKind = PatConstants.enumTableKind.NONE
        End Get
      End Property
#End Region

#Region "Model Rows"
      ''' <summary>
      ''' Typed row for USERLIST. Its plain properties read and write this table's columns, and its
      ''' child-row properties reach into the three child tables by this row's PKEY.
      ''' </summary>
      Public Class USERLISTRow
        Inherits ModelRow

#Region "Public Constructors"
        Public Sub New(ByVal table As USERLISTTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Model Row-Properties"
        ''' <summary>
        ''' Each property casts _container to USERLISTTable to reach the typed column, so these
        ''' properties only work on rows held by a USERLISTTable. Reading and writing go through the
        ''' inherited Get and Set.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, USERLISTTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERLISTTable).PKEYColumn, value)
          End Set
        End Property


        Public Property USERID() As String
          Get
            Return Me.Get(CType(Me._container, USERLISTTable).USERIDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERLISTTable).USERIDColumn, value)
          End Set
        End Property


        Public Property CONTEXT() As String
          Get
            Return Me.Get(CType(Me._container, USERLISTTable).CONTEXTColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERLISTTable).CONTEXTColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' COPYMODE and DOMAINRESTRICTION are Int32 values whose columns are created with 0.
        ''' </summary>
        Public Property COPYMODE() As Int32
          Get
            Return Me.Get(CType(Me._container, USERLISTTable).COPYMODEColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(Me._container, USERLISTTable).COPYMODEColumn, value)
          End Set
        End Property


        Public Property DOMAINRESTRICTION() As Int32
          Get
            Return Me.Get(CType(Me._container, USERLISTTable).DOMAINRESTRICTIONColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(Me._container, USERLISTTable).DOMAINRESTRICTIONColumn, value)
          End Set
        End Property

#End Region

#Region "Model Child Rows"


        ''' <summary>
        ''' Finds or creates this row's USERDATZUIDBER child. It looks up the child table by name,
        ''' queries its REFPKEY index for this row's PKEY and takes the first match. With no match
        ''' it creates a row, gives it a new GUID key, points its REFPKEY at this PKEY and adds it
        ''' to the table. Merely reading this property can therefore add a row.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim t As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
            ' Index lookup by value: for a parent PKEY of "K1" this returns the child rows whose
            ' REFPKEY is "K1".
            Dim rc As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
            Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow
            ' Count is converted to Boolean here, so any nonzero count takes the existing row.
            ' With two or more matches, only the row at index 0 is used.
            If rc.Count Then
              childRow = CType(rc(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' NewRow runs the child table's InitRow, which sets PKEY to the row identifier; the
              ' next line replaces that key.
              childRow = CType(t.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' Format "N" yields 32 hexadecimal digits without hyphens or braces. This replaces
              ' the RowIdentifier value InitRow wrote.
              childRow.PKEY = System.Guid.NewGuid().ToString("N")
              ' Copies the parent key as it stands now. If PKEY still holds
              ' initialPrimaryKeyValue, that value is what the child records.
              childRow.REFPKEY = Me.PKEY
              ' If the REFPKEY index picks up the added row, the next read returns it instead of
              ' creating another.
              t.AddRow(childRow)
            End If
            USERDATZUIDBER_Row = childRow
          End Get
        End Property

        ''' <summary>
        ''' Author reads the VALUEDB of the USERDATZUIDBER child and is written into both VALUEDB
        ''' and VALUE. Both getter and setter go through USERDATZUIDBER_Row, so either can create
        ''' the child row.
        ''' </summary>
        Public Property Author() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            ' With evaluates USERDATZUIDBER_Row once, so the comparison and both writes act on the
            ' same child row.
            With Me.USERDATZUIDBER_Row
              ' Writes only when Compare.String reports a difference. Example: with VALUEDB "a",
              ' setting "b" sets both VALUEDB and VALUE to "b". Setting "a" writes nothing, and
              ' leaves VALUE as it was even if it differs from VALUEDB.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child's VALUE, which Author's setter keeps equal to VALUEDB. The two can
        ''' differ when either column is written directly on the child row.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return Me.USERDATZUIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create pattern as USERDATZUIDBER_Row, applied to the USERDATAENIDBER table
        ''' and keyed by this row's PKEY.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim t As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
            Dim rc As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
            Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow
            ' A nonzero count picks the first matching child; additional matches are ignored.
            If rc.Count Then
              childRow = CType(rc(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              childRow = CType(t.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
              ' The new child gets a GUID key in format "N", the same format used for the other
              ' child tables.
              childRow.PKEY = System.Guid.NewGuid().ToString("N")
              childRow.REFPKEY = Me.PKEY
              ' The row is added only after PKEY and REFPKEY are set, so it enters the table
              ' already linked to this parent.
              t.AddRow(childRow)
            End If
            USERDATAENIDBER_Row = childRow
          End Get
        End Property

        ''' <summary>
        ''' LastModifiedBy reads the VALUEDB of the USERDATAENIDBER child. Setting it writes VALUEDB
        ''' and VALUE only when the value changes, and both directions can create the child row.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.USERDATAENIDBER_Row
              ' Equal values cause no write, so VALUE is left untouched in that case.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the USERDATAENIDBER child's VALUE, kept equal to VALUEDB by the LastModifiedBy
        ''' setter.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return Me.USERDATAENIDBER_Row.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create pattern for LISTPKEY, the child table whose VALUE and VALUEDB
        ''' columns the view also exposes as LISTPKEY_VALUE and LISTPKEY_VALUEDB.
        ''' </summary>
        Public ReadOnly Property LISTPKEY_Row() As LISTPKEYTable.LISTPKEYRow
          Get
            Dim t As LISTPKEYTable = CType(GetSafeChildTableProperties("LISTPKEY"), LISTPKEYTable)
            Dim rc As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)
            Dim childRow As LISTPKEYTable.LISTPKEYRow
            If rc.Count Then
              childRow = CType(rc(0), LISTPKEYTable.LISTPKEYRow)
            Else
              childRow = CType(t.NewRow, LISTPKEYTable.LISTPKEYRow)
              ' Replaces the RowIdentifier key from LISTPKEYTable.InitRow with a new GUID in
              ' format "N".
              childRow.PKEY = System.Guid.NewGuid().ToString("N")
              childRow.REFPKEY = Me.PKEY
              ' Once added, the row is reachable through the LISTPKEY table as well as through
              ' this property.
              t.AddRow(childRow)
            End If
            LISTPKEY_Row = childRow
          End Get
        End Property

        ''' <summary>
        ''' LISTPKEY holds the child's VALUEDB. The setter mirrors a changed value into VALUE so
        ''' that LISTPKEY_DESC returns the same text.
        ''' </summary>
        Public Property LISTPKEY() As String
          Get
            Return Me.LISTPKEY_Row.VALUEDB
          End Get
          Set(ByVal value As String)
            With Me.LISTPKEY_Row
              ' Compare first, then write both columns; an unchanged value leaves the child row as
              ' it was.
              If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the LISTPKEY child's VALUE, the same column the view exposes as LISTPKEY_VALUE.
        ''' </summary>
        Public ReadOnly Property LISTPKEY_DESC() As String
          Get
            Return Me.LISTPKEY_Row.VALUE
          End Get
        End Property

#End Region
      End Class
#End Region
    End Class

    ''' <summary>
    ''' Child table of USERLIST holding value rows linked to a parent through REFPKEY. Its VALUE and
    ''' VALUEDB columns back USERLISTRow.LISTPKEY and LISTPKEY_DESC, and five of its columns appear
    ''' in USERLISTView.
    ''' </summary>
    Public Class LISTPKEYTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Model Columns"
#Region "Property PKEY (PK)"
      ''' <summary>
      ''' Primary key. InitRow fills it with the row's RowIdentifier, and USERLISTRow.LISTPKEY_Row
      ''' replaces that with a GUID for the rows it creates.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY",
                                                      Nothing) With {.IsPKey = True}
#End Region
#Region "Property REFPKEY (FK)"
      ''' <summary>
      ''' Holds the parent USERLIST PKEY. USERLISTTable's constructor relates this column to that
      ''' key, and LISTPKEY_Row searches it through the table's index.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY",
                                                      Nothing)
#End Region
#Region "Property IDX"
      ''' <summary>
      ''' IDX is Int32 and created with 0. Neither the row accessors on USERLISTRow nor the view
      ''' touch it.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX",
                                                      0)
#End Region
#Region "Property VALUE"
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE",
                                                      Nothing)
#End Region
#Region "Property VALUEFIC"
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC",
                                                      Nothing)
#End Region
#Region "Property VALUEQMODE"
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE",
                                                      Nothing)
#End Region
#Region "Property VALUEINFOCONDPARAM"
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                      Nothing)
#End Region
#Region "Property VALUEDB"
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB",
                                                      Nothing)
#End Region
#End Region

#Region "Contructors"
      ''' <summary>
      ''' Parameterless constructor used by Clone: columns only, no parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("LISTPKEY")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Registers the table under "LISTPKEY" with a USERLISTTable as parent. Columns are added
      ''' before InitClass, the same order as in the parent table.
      ''' </summary>
      Public Sub New(ByVal parentTable As USERLISTTable)
        MyBase.New("LISTPKEY", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Clone-function"
      ''' <summary>
      ''' Clones through the parameterless constructor, so the clone is built without a parent
      ''' table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New LISTPKEYTable)
      End Function
#End Region

#Region "Added Model Columns"
      ''' <summary>
      ''' Column order: PKEY, REFPKEY, IDX, then the VALUE family ending in VALUEDB.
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
      End Sub
#End Region

#Region "ModelTable Row-Initialization"
      ''' <summary>
      ''' Sets the primary key to the row's RowIdentifier, unlike USERLISTTable, which uses the
      ''' shared initialPrimaryKeyValue.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Rows are created as LISTPKEYRow and keyed by InitRow before being returned.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New LISTPKEYRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(LISTPKEYRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports VALUE, as the other two child tables do.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          TableKind = PatConstants.enumTableKind.VALUE
        End Get
      End Property

#End Region

#Region "Model Rows"
      ''' <summary>
      ''' Typed row for LISTPKEY; every property casts _container to LISTPKEYTable to reach its
      ''' column.
      ''' </summary>
      Public Class LISTPKEYRow
        Inherits ModelRow

#Region "Public Constructors"
        Public Sub New(ByVal table As LISTPKEYTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Model Row-Properties"
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).PKEYColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' REFPKEY is set by USERLISTRow.LISTPKEY_Row when it creates the row, to the parent's PKEY
        ''' at that moment.
        ''' </summary>
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Int32
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(Me._container, LISTPKEYTable).IDXColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUE is the column USERLISTRow.LISTPKEY_DESC returns and the LISTPKEY setter mirrors
        ''' into.
        ''' </summary>
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUEDB is what USERLISTRow.LISTPKEY reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, LISTPKEYTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, LISTPKEYTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region
      End Class
#End Region
    End Class

    ''' <summary>
    ''' Child table whose VALUEDB and VALUE back USERLISTRow.Author and Author_DESC, linked by
    ''' REFPKEY. Besides the VALUE family it carries an ID family (ID, IDFIC, IDQMODE,
    ''' IDINFOCONDPARAM, IDDB) that the Author properties do not touch.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Model Columns"
#Region "Property PKEY (PK)"
      ''' <summary>
      ''' Primary key. InitRow sets it to the RowIdentifier, and USERDATZUIDBER_Row overwrites it
      ''' with a GUID for rows it creates.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY",
                                                      Nothing) With {.IsPKey = True}
#End Region
#Region "Property REFPKEY (FK)"
      ''' <summary>
      ''' Holds the parent USERLIST PKEY and is the column indexed by USERDATZUIDBER_Row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY",
                                                      Nothing)
#End Region
#Region "Property IDX"
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX",
                                                      0)
#End Region
#Region "Property ID"
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID",
                                                      Nothing)
#End Region
#Region "Property IDFIC"
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC",
                                                      Nothing)
#End Region
#Region "Property IDQMODE"
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE",
                                                      Nothing)
#End Region
#Region "Property IDINFOCONDPARAM"
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM",
                                                      Nothing)
#End Region
#Region "Property IDDB"
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB",
                                                      Nothing)
#End Region
#Region "Property VALUE"
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE",
                                                      Nothing)
#End Region
#Region "Property VALUEFIC"
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC",
                                                      Nothing)
#End Region
#Region "Property VALUEQMODE"
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE",
                                                      Nothing)
#End Region
#Region "Property VALUEINFOCONDPARAM"
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                      Nothing)
#End Region
#Region "Property VALUEDB"
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB",
                                                      Nothing)
#End Region
#End Region

#Region "Contructors"
      ''' <summary>
      ''' Parameterless constructor used by Clone; it adds columns and calls InitClass without a
      ''' parent table.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Registers the table under "USERDATZUIDBER" with a USERLISTTable as parent. The parent's
      ''' relation names this table and its REFPKEY column.
      ''' </summary>
      Public Sub New(ByVal parentTable As USERLISTTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Clone-function"
      ''' <summary>
      ''' Clones through the parameterless constructor, so the clone has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATZUIDBERTable)
      End Function
#End Region

#Region "Added Model Columns"
      ''' <summary>
      ''' Column order: PKEY, REFPKEY, IDX, the five ID columns, then the five VALUE columns.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub
#End Region

#Region "ModelTable Row-Initialization"
      ''' <summary>
      ''' Keys new rows by RowIdentifier, like the other child tables.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports VALUE, as LISTPKEY does.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          TableKind = PatConstants.enumTableKind.VALUE
        End Get
      End Property

#End Region

#Region "Model Rows"
      ''' <summary>
      ''' Typed row for USERDATZUIDBER; each property casts _container to USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ModelRow

#Region "Public Constructors"
        Public Sub New(ByVal table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Model Row-Properties"
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Int32
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' IDDB belongs to the ID family, which is separate from the VALUEDB used by Author.
        ''' </summary>
        Public Property IDDB() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUEDB is what USERLISTRow.Author reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region
      End Class
#End Region
    End Class

    ''' <summary>
    ''' Child table whose VALUEDB and VALUE back USERLISTRow.LastModifiedBy and LastModifiedBy_DESC.
    ''' It has the same column layout as USERDATZUIDBER and the same link through REFPKEY.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Model Columns"
#Region "Property PKEY (PK)"
      ''' <summary>
      ''' Primary key. It is set to the RowIdentifier by InitRow and replaced with a GUID by
      ''' USERDATAENIDBER_Row when that property creates the row.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY",
                                                      Nothing) With {.IsPKey = True}
#End Region
#Region "Property REFPKEY (FK)"
      ''' <summary>
      ''' Holds the parent USERLIST PKEY and is searched through the index by USERDATAENIDBER_Row.
      ''' </summary>
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY",
                                                      Nothing)
#End Region
#Region "Property IDX"
      Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX",
                                                      0)
#End Region
#Region "Property ID"
      Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID",
                                                      Nothing)
#End Region
#Region "Property IDFIC"
      Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC",
                                                      Nothing)
#End Region
#Region "Property IDQMODE"
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE",
                                                      Nothing)
#End Region
#Region "Property IDINFOCONDPARAM"
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM",
                                                      Nothing)
#End Region
#Region "Property IDDB"
      Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB",
                                                      Nothing)
#End Region
#Region "Property VALUE"
      Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE",
                                                      Nothing)
#End Region
#Region "Property VALUEFIC"
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC",
                                                      Nothing)
#End Region
#Region "Property VALUEQMODE"
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE",
                                                      Nothing)
#End Region
#Region "Property VALUEINFOCONDPARAM"
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM",
                                                      Nothing)
#End Region
#Region "Property VALUEDB"
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB",
                                                      Nothing)
#End Region
#End Region

#Region "Contructors"
      ''' <summary>
      ''' Parameterless constructor used by Clone.
      ''' </summary>
      Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        Me.AddColumns()
        Me.InitClass()
      End Sub

      ''' <summary>
      ''' Registers the table under "USERDATAENIDBER" with a USERLISTTable as parent, matching the
      ''' name used by the parent's relation.
      ''' </summary>
      Public Sub New(ByVal parentTable As USERLISTTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        Me.AddColumns()
        Me.InitClass()
      End Sub
#End Region

#Region "Clone-function"
      ''' <summary>
      ''' Clones through the parameterless constructor, so the clone has no parent table.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return MyBase.InitClone(New USERDATAENIDBERTable)
      End Function
#End Region

#Region "Added Model Columns"
      ''' <summary>
      ''' Same column order as USERDATZUIDBERTable.
      ''' </summary>
      Protected Sub AddColumns()
        Me.Columns.Add(Me.PKEYColumn)
        Me.Columns.Add(Me.REFPKEYColumn)
        Me.Columns.Add(Me.IDXColumn)
        Me.Columns.Add(Me.IDColumn)
        Me.Columns.Add(Me.IDFICColumn)
        Me.Columns.Add(Me.IDQMODEColumn)
        Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
        Me.Columns.Add(Me.IDDBColumn)
        Me.Columns.Add(Me.VALUEColumn)
        Me.Columns.Add(Me.VALUEFICColumn)
        Me.Columns.Add(Me.VALUEQMODEColumn)
        Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
        Me.Columns.Add(Me.VALUEDBColumn)
      End Sub
#End Region

#Region "ModelTable Row-Initialization"
      ''' <summary>
      ''' Keys new rows by RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
        result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return Me.InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As System.Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports VALUE, as the other child tables do.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
        Get
          TableKind = PatConstants.enumTableKind.VALUE
        End Get
      End Property

#End Region

#Region "Model Rows"
      ''' <summary>
      ''' Typed row for USERDATAENIDBER; each property casts _container to USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ModelRow

#Region "Public Constructors"
        Public Sub New(ByVal table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Model Row-Properties"
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property


        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property


        Public Property IDX() As Int32
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(ByVal value As Int32)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property


        Public Property ID() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property


        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property


        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property


        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property


        Public Property IDDB() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property


        Public Property VALUE() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property


        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property


        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property


        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property


        ''' <summary>
        ''' VALUEDB is what USERLISTRow.LastModifiedBy reads and compares before writing.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(ByVal value As String)
            Me.Set(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#End Region
      End Class
#End Region
    End Class
#End Region

#Region "Model Model-Row-Views"
    Partial Public Class USERLISTRowView
      Inherits ModelRowView

      ''' <summary>
      ''' Display names drop the USERLIST_ prefix. Each accessor in this class casts _container to
      ''' USERLISTView and reads or writes through the view column of the same name.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("CONTEXT")>
      Public Property USERLIST_CONTEXT() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).USERLIST_CONTEXTColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).USERLIST_CONTEXTColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Int32 accessors go through the Int32 view columns created with 0 in CreateColumns.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("COPYMODE")>
      Public Property USERLIST_COPYMODE() As Int32
        Get
          Return Me.Get(CType(Me._container, USERLISTView).USERLIST_COPYMODEColumn)
        End Get
        Set(ByVal value As Int32)
          Me.Set(CType(Me._container, USERLISTView).USERLIST_COPYMODEColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("DOMAINRESTRICTION")>
      Public Property USERLIST_DOMAINRESTRICTION() As Int32
        Get
          Return Me.Get(CType(Me._container, USERLISTView).USERLIST_DOMAINRESTRICTIONColumn)
        End Get
        Set(ByVal value As Int32)
          Me.Set(CType(Me._container, USERLISTView).USERLIST_DOMAINRESTRICTIONColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Goes through the view column that wraps the table's primary-key column.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("PKEY")>
      Public Property USERLIST_PKEY() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).USERLIST_PKEYColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).USERLIST_PKEYColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("USERID")>
      Public Property USERLIST_USERID() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).USERLIST_USERIDColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).USERLIST_USERIDColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as "LISTPKEY_DESC" because it holds the child's VALUE, the same field
      ''' USERLISTRow.LISTPKEY_DESC returns.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("LISTPKEY_DESC")>
      Public Property LISTPKEY_VALUE() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).LISTPKEY_VALUEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).LISTPKEY_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Displayed as "LISTPKEY" because VALUEDB is what USERLISTRow.LISTPKEY reads. This setter
      ''' writes only through the VALUEDB view column; the mirroring into VALUE lives in
      ''' USERLISTRow.LISTPKEY.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("LISTPKEY")>
      Public Property LISTPKEY_VALUEDB() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).LISTPKEY_VALUEDBColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).LISTPKEY_VALUEDBColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Keeps its column name as its display name, as do the remaining LISTPKEY accessors.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("LISTPKEY_VALUEFIC")>
      Public Property LISTPKEY_VALUEFIC() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).LISTPKEY_VALUEFICColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).LISTPKEY_VALUEFICColumn, value)
        End Set
      End Property

      <System.ComponentModel.DisplayNameAttribute("LISTPKEY_VALUEINFOCONDPARAM")>
      Public Property LISTPKEY_VALUEINFOCONDPARAM() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).LISTPKEY_VALUEINFOCONDPARAMColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).LISTPKEY_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Last accessor, matching the last column CreateColumns adds.
      ''' </summary>
      <System.ComponentModel.DisplayNameAttribute("LISTPKEY_VALUEQMODE")>
      Public Property LISTPKEY_VALUEQMODE() As String
        Get
          Return Me.Get(CType(Me._container, USERLISTView).LISTPKEY_VALUEQMODEColumn)
        End Get
        Set(ByVal value As String)
          Me.Set(CType(Me._container, USERLISTView).LISTPKEY_VALUEQMODEColumn, value)
        End Set
      End Property
    End Class
#End Region

  End Class

End Namespace
