' Builds an in-memory data model for PV07 records: a main table holding PKEY and BEZEICHNUNG,
' three child tables (USERDATZUIDBER, USERDATAENIDBER, TEFI) whose rows point back to the parent
' through REFPKEY, and a view that flattens parent columns and TEFI columns into one row shape.
' The PV07Table constructor adds its own columns first, then creates the child tables, then
' relates each child's REFPKEY to its own PKEY, and only then calls InitClass. PV07Row exposes
' Author, LastModifiedBy and TEFI as single values, each stored in one row of its child table; the
' getter finds that row through the REFPKEY index or creates it on demand. PV07View.CreateColumns
' fetches the "PV07" and "TEFI" tables by name and wraps their columns, and PV07RowView reads and
' writes through those wrapped columns.
Option Explicit On
Option Infer Off
Option Strict On

Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PV.PV07.PV07ST01View
Imports PO7DataClassLibrary.BaseTypes.PV.PV07.PV07View
Imports PO7DataClassLibrary.BaseTypes.PV.PV07.PV07View.TEFITable
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PV.PV07
  Partial Public Class PV07View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "ViewTables"
#End Region

#Region "Columns"

    ''' <summary>
    ''' View-level columns, each wrapping one column of PV07Table or TEFITable. They stay Nothing
    ''' until CreateColumns runs, and the read-only properties below return them unchanged.
    ''' </summary>
    Protected _PV07_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _PV07_PKEYColumn As ModelColumn(Of String, String)
    Protected _TEFI_VALUEColumn As ModelColumn(Of String, String)
    Protected _TEFI_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _TEFI_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _TEFI_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _TEFI_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Creates a fresh PV07Table for the document and hands it to the table-based constructor, so
    ''' every view built this way gets its own table instance.
    ''' </summary>
    Public Sub New(document As PV07Document)
      Me.New(New PV07Table(document))
    End Sub

    ''' <summary>
    ''' Registers the view under the name "PV07" with mt as its main table; CreateColumns later
    ''' fetches tables from _tables by the names "PV07" and "TEFI".
    ''' </summary>
    Public Sub New(mt As PV07Table)
      MyBase.New("PV07", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child of an existing row view through the given relation, instead of
    ''' over a whole table.
    ''' </summary>
    Public Sub New(parentRow As PV07RowView, relation As ModelRelation)
      MyBase.New("PV07", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but the parent is a raw PV07Row rather than its row view.
    ''' </summary>
    Public Sub New(parentRow As PV07Table.PV07Row, relation As ModelRelation)
      MyBase.New("PV07", parentRow, relation)
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Flattens the parent and TEFI columns into this view, adding them to Columns in a fixed
    ''' order: the two PV07 columns first, then the five TEFI ones.
    ''' </summary>
    Protected Overrides Sub CreateColumns()

      ' Both casts fail with InvalidCastException if the entries named "PV07" or "TEFI" are not of
      ' these types. A lookup for a name that is missing fails before any column is created.
      Dim _PV07Table As PV07Table = CType(_tables.Value("PV07"), PV07Table)
      Dim _TEFITable As TEFITable = CType(_tables.Value("TEFI"), TEFITable)

      ' The view column name joins the table name and the source column name, for example "PV07"
      ' and "BEZEICHNUNG" give "PV07_BEZEICHNUNG". PV07RowView addresses its values through these
      ' fields.
      _PV07_BEZEICHNUNGColumn = New ModelColumn(Of String, String)(
        "PV07_BEZEICHNUNG", _PV07Table.BEZEICHNUNGColumn, Nothing, Nothing)
      Columns.Add(_PV07_BEZEICHNUNGColumn)
      _PV07_PKEYColumn = New ModelColumn(Of String, String)(
        "PV07_PKEY", _PV07Table.PKEYColumn, Nothing, Nothing)
      Columns.Add(_PV07_PKEYColumn)
      ' Only the VALUE-family columns of TEFITable reach the view; its PKEY, REFPKEY and IDX
      ' columns are left out.
      _TEFI_VALUEColumn = New ModelColumn(Of String, String)("TEFI_VALUE", _TEFITable.VALUEColumn, Nothing, Nothing)
      Columns.Add(_TEFI_VALUEColumn)
      _TEFI_VALUEDBColumn = New ModelColumn(Of String, String)("TEFI_VALUEDB", _TEFITable.VALUEDBColumn, Nothing,
                                                               Nothing)
      Columns.Add(_TEFI_VALUEDBColumn)
      _TEFI_VALUEFICColumn = New ModelColumn(Of String, String)("TEFI_VALUEFIC", _TEFITable.VALUEFICColumn, Nothing,
                                                                Nothing)
      Columns.Add(_TEFI_VALUEFICColumn)
      _TEFI_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("TEFI_VALUEINFOCONDPARAM",
                                                                          _TEFITable.VALUEINFOCONDPARAMColumn, Nothing,
                                                                          Nothing)
      Columns.Add(_TEFI_VALUEINFOCONDPARAMColumn)
      _TEFI_VALUEQMODEColumn = New ModelColumn(Of String, String)("TEFI_VALUEQMODE", _TEFITable.VALUEQMODEColumn,
                                                                  Nothing, Nothing)
      Columns.Add(_TEFI_VALUEQMODEColumn)
    End Sub

    ''' <summary>
    ''' Exposes the column that PV07RowView.PV07_BEZEICHNUNG reads and writes; it returns Nothing if
    ''' CreateColumns has not run yet.
    ''' </summary>
    Public ReadOnly Property PV07_BEZEICHNUNGColumn As ModelColumn(Of String, String)
      Get
        Return _PV07_BEZEICHNUNGColumn
      End Get
    End Property

    Public ReadOnly Property PV07_PKEYColumn As ModelColumn(Of String, String)
      Get
        Return _PV07_PKEYColumn
      End Get
    End Property

    Public ReadOnly Property TEFI_VALUEColumn As ModelColumn(Of String, String)
      Get
        Return _TEFI_VALUEColumn
      End Get
    End Property

    Public ReadOnly Property TEFI_VALUEDBColumn As ModelColumn(Of String, String)
      Get
        Return _TEFI_VALUEDBColumn
      End Get
    End Property

    Public ReadOnly Property TEFI_VALUEFICColumn As ModelColumn(Of String, String)
      Get
        Return _TEFI_VALUEFICColumn
      End Get
    End Property

    Public ReadOnly Property TEFI_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
      Get
        Return _TEFI_VALUEINFOCONDPARAMColumn
      End Get
    End Property

    Public ReadOnly Property TEFI_VALUEQMODEColumn As ModelColumn(Of String, String)
      Get
        Return _TEFI_VALUEQMODEColumn
      End Get
    End Property
#End Region

#Region "MethodsAndFunctions"

    ''' <summary>
    ''' Wraps each inner row of the main table in a PV07RowView bound to this view. CType throws
    ''' InvalidCastException if innerRow is not a PV07Row.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
      Return New PV07RowView(Me, CType(innerRow, PV07Table.PV07Row))
    End Function
    ''' <summary>
    ''' Must name the same class that NewRow returns, PV07RowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(PV07RowView)
      End Get
    End Property

    ''' <summary>
    ''' Main table of the model; the child tables below take it as their parent table in their
    ''' constructors.
    ''' </summary>
    Public Class PV07Table
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      ''' <summary>
      ''' PKEY is the only column marked IsPKey; every child relation starts from it.
      ''' </summary>
      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
#End Region

#Region "Constructors"

      ''' <summary>
      ''' The order of steps matters. Own columns are added first so that Columns.Column("PKEY") can
      ''' resolve. Child tables come next so that each CreateRelation call can find its "TABLE",
      ''' "REFPKEY" column by name. InitClass runs last, once columns, children and relations all
      ''' exist.
      ''' </summary>
      Public Sub New(document As PV07Document)
        MyBase.New("PV07", document)

        'Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With
          {
            .IsPKey = True
          }
        ' BEZEICHNUNG is a plain string column with Nothing as its initial argument, like PKEY but
        ' without the key flag.
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

        ' Columns are added in the order PKEY, BEZEICHNUNG, and that is their position in the
        ' table's column list.
        Columns.Add(PKEYColumn)
        Columns.Add(BEZEICHNUNGColumn)

        'Child tables
        CreateChildTables()

        'Relations to child tables
        CreateRelation("PV07_PV07ST01", Columns.Column("PKEY"), Column("PV07ST01", "REFPKEY"), True)
        ' Each relation, including the PV07ST01 one above, links this table's PKEY to REFPKEY of
        ' the named child table. The names "USERDATZUIDBER", "USERDATAENIDBER" and "TEFI" must
        ' match the names those child constructors pass to MyBase.New.
        CreateRelation("PV07_USERDATZUIDBER", Columns.Column("PKEY"),
                       Column("USERDATZUIDBER", "REFPKEY"), True)
        CreateRelation("PV07_USERDATAENIDBER", Columns.Column("PKEY"),
                       Column("USERDATAENIDBER", "REFPKEY"), True)
        CreateRelation("PV07_TEFI", Columns.Column("PKEY"),
                       Column("TEFI", "REFPKEY"), True)


        ' Runs after all columns, child tables and relations exist, so it sees the table fully
        ' built.
        InitClass()
      End Sub

      ''' <summary>
      ''' Called from the constructor before the relations are created. An override in a subclass
      ''' therefore runs before that subclass's own constructor body and field initialisers.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
        ' The instances are not kept in locals beyond this method. Later code reaches them by
        ' name, through _container.Tables.Value("...") in the row properties and through
        ' Column("TABLE", "REFPKEY") in the relation calls.
        Dim pv07St01 As New PV07ST01Table(Me)
        Dim userDatZuIDber As New PV07View.USERDATZUIDBERTable(Me)
        Dim userDatAEnIDber As New PV07View.USERDATAENIDBERTable(Me)
        Dim tefi As New TEFITable(Me)
      End Sub

      ''' <summary>
      ''' Always returns a new top-level PV07View over this table; parentRelation and parentRow are
      ''' not passed to it.
      ''' </summary>
      Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
        Return New PV07View(Me)
      End Function

      ''' <summary>
      ''' Gives each new main row the primary key initialPrimaryKeyValue. The child tables instead
      ''' seed their key from the row's RowIdentifier.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue

        Return result
      End Function

      ''' <summary>
      ''' The row is created and keyed here but not added to the table; the caller must still add
      ''' it.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New PV07Row(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(PV07Row)
        End Get
      End Property

      ''' <summary>
      ''' Marks this table as the main table; the three child tables report RT_ChildTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.RT_MainTable
        End Get
      End Property
#End Region

#Region "Row"

      ''' <summary>
      ''' Typed row of the main table. Besides its own two columns, it offers Author, LastModifiedBy
      ''' and TEFI, each kept in exactly one linked child row.
      ''' </summary>
      Public Class PV07Row
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(table As PV07Table)
          MyBase.New(table)
        End Sub
#End Region

#Region "Default table columns encapsulation"

        ''' <summary>
        ''' _container is cast back to PV07Table to reach the typed column field; the same pattern
        ''' repeats in every typed property in this file.
        ''' </summary>
        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, PV07Table).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, PV07Table).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG As String
          Get
            Return Me.[Get](Of String)(CType(_container, PV07Table).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, PV07Table).BEZEICHNUNGColumn, value)
          End Set
        End Property
#End Region

#Region "Child rows encapsulation"
#End Region

        ''' <summary>
        ''' Returns the USERDATZUIDBER row linked to this row, creating and adding one if none
        ''' exists yet. Even a plain read can therefore add a child row to the document.
        ''' </summary>
        Public ReadOnly Property Author_ROW As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
            ' Looks up the child table by its registered name, the one USERDATZUIDBERTable passes
            ' to its base constructor.
            Dim authorTable As USERDATZUIDBERTable = CType(_container.Tables.Value("USERDATZUIDBER"),
                                                           USERDATZUIDBERTable)
            ' Asks the index on REFPKEY for all child rows whose REFPKEY equals this row's PKEY.
            Dim refRows As ModelRowCollection = _container.IndexContainer.GetIndex(authorTable.REFPKEYColumn).Rows(PKEY)

            ' If several child rows match, only the first is used and the others are ignored by
            ' every property built on this one.
            If refRows.Count <> 0 Then
              result = DirectCast(refRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            Else
              ' NewRow has already keyed the row with its RowIdentifier through InitRow; the next
              ' line replaces that key.
              result = DirectCast(authorTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
              ' The "N" format gives 32 hexadecimal digits with no hyphens, so every new child row
              ' gets a fresh random key.
              result.PKEY = Guid.NewGuid.ToString("N")
              ' Sets the link to the parent, which is the same value the index lookup above
              ' searches for.
              result.REFPKEY = PKEY

              ' The new row is added here, so any read of Author_ROW, Author or Author_DESC on a
              ' row without such a child leaves one behind.
              authorTable.AddRow(result)
            End If

            Return result
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the linked child row. Writing stores the same string in both VALUEDB
        ''' and VALUE.
        ''' </summary>
        Public Property Author As String
          Get
            ' Goes through Author_ROW, so reading Author can create the child row.
            Return Author_ROW.VALUEDB
          End Get
          Set(value As String)
            With Author_ROW
              ' Shared String.Equals compares ordinally and handles Nothing. For example, if
              ' VALUEDB is "x", setting "x" writes nothing. Nothing versus Nothing also counts as
              ' equal, but Nothing versus "" counts as different and is written.
              If Not String.Equals(.VALUEDB, value) Then
                .VALUEDB = value
                ' VALUE is overwritten with the raw value, so after any real change Author_DESC
                ' equals Author until something else sets VALUE.
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the linked row. It can differ from Author only when VALUE was set by
        ''' code other than the Author setter.
        ''' </summary>
        Public ReadOnly Property Author_DESC As String
          Get
            Return Author_ROW.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Same find-or-create pattern as Author_ROW, applied to the USERDATAENIDBER child table. A
        ''' read adds a child row when none exists, and only the first match is used.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_ROW As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
            Dim lastModifiedByTable As USERDATAENIDBERTable =
                CType(_container.Tables.Value("USERDATAENIDBER"), USERDATAENIDBERTable)
            ' The index on this table's REFPKEY column is searched with this row's PKEY.
            Dim refRows As ModelRowCollection = _container.IndexContainer.GetIndex(lastModifiedByTable.REFPKEYColumn).Rows(PKEY)

            If refRows.Count <> 0 Then
              result = DirectCast(refRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            Else
              ' If no child row matches, a new one is created. Its key is replaced with a fresh
              ' GUID, it is linked through REFPKEY and then added to the table.
              result = DirectCast(lastModifiedByTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY

              lastModifiedByTable.AddRow(result)
            End If

            Return result
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the linked USERDATAENIDBER row. A write that changes the value sets
        ''' both VALUEDB and VALUE.
        ''' </summary>
        Public Property LastModifiedBy As String
          Get
            Return LastModifiedBy_ROW.VALUEDB
          End Get
          Set(value As String)
            With LastModifiedBy_ROW
              ' The equality test skips the write when the value is unchanged, with the same
              ' ordinal and Nothing rules as in Author.
              If Not String.Equals(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the linked USERDATAENIDBER row, which the LastModifiedBy setter keeps
        ''' equal to VALUEDB.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC As String
          Get
            Return LastModifiedBy_ROW.VALUE
          End Get
        End Property

        ''' <summary>
        ''' Find-or-create for the TEFI child row, following the same steps as Author_ROW. It is the
        ''' row whose columns PV07View exposes as its TEFI_ view columns.
        ''' </summary>
        Public ReadOnly Property TEFI_ROW As TEFIRow
          Get
            Dim result As TEFIRow
            Dim tefiChildTable As TEFITable = CType(_container.Tables.Value("TEFI"), TEFITable)
            ' Child rows are matched by REFPKEY equal to this row's PKEY, so changing PKEY later
            ' would leave existing children unmatched by this lookup.
            Dim refRows As ModelRowCollection = _container.IndexContainer.GetIndex(tefiChildTable.REFPKEYColumn).Rows(PKEY)

            If refRows.Count <> 0 Then
              result = DirectCast(refRows(0), TEFIRow)
            Else
              result = DirectCast(tefiChildTable.NewRow(), TEFIRow)
              result.PKEY = Guid.NewGuid.ToString("N")
              result.REFPKEY = PKEY

              ' Adding happens inside a getter, so reading TEFI or TEFI_DESC can grow the TEFI
              ' table by one row.
              tefiChildTable.AddRow(result)
            End If

            Return result
          End Get
        End Property

        ''' <summary>
        ''' Reads VALUEDB of the TEFI row. A write that changes the value stores it in both VALUEDB
        ''' and VALUE.
        ''' </summary>
        Public Property TEFI As String
          Get
            Return TEFI_ROW.VALUEDB
          End Get
          Set(value As String)
            With TEFI_ROW
              ' The write happens only when VALUEDB differs ordinally from the new value; Nothing
              ' and "" count as different.
              If Not String.Equals(.VALUEDB, value) Then
                .VALUEDB = value
                .VALUE = value
              End If
            End With
          End Set
        End Property

        ''' <summary>
        ''' Returns VALUE of the TEFI row. PV07RowView.TEFI_VALUE reads the same column and is
        ''' labelled "TEFI_DESC".
        ''' </summary>
        Public ReadOnly Property TEFI_DESC As String
          Get
            Return TEFI_ROW.VALUE
          End Get
        End Property

#Region "Methods and Functions"
#End Region

      End Class
#End Region

    End Class

    ''' <summary>
    ''' Child table of PV07, linked through REFPKEY. PV07Row uses it to hold Author as one row per
    ''' parent.
    ''' </summary>
    Public Class USERDATZUIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      ''' <summary>
      ''' IDX is the only integer column and is created with 0, where the string columns are created
      ''' with Nothing.
      ''' </summary>
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

      ''' <summary>
      ''' Registers under the name "USERDATZUIDBER". This name is the one PV07Row.Author_ROW and the
      ''' relation in PV07Table use to find the table.
      ''' </summary>
      Public Sub New(parentTable As PV07Table)
        MyBase.New("USERDATZUIDBER", parentTable)
        'Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        ' Columns are added in declaration order. PKEY is the only key column and REFPKEY is the
        ' column the parent relation and index use.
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
        InitClass()
      End Sub

      ''' <summary>
      ''' Seeds the primary key from the row's RowIdentifier. PV07Row.Author_ROW replaces this key
      ''' with a GUID string for the rows it creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      ''' <summary>
      ''' Returns a keyed but not yet added row; Author_ROW calls AddRow itself afterwards.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATZUIDBERRow)
        End Get
      End Property

      ''' <summary>
      ''' Reports this table as a child table, unlike PV07Table.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.RT_ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATZUIDBERTable. Each property casts _container to that table to reach
      ''' its column field, so a row placed in another table would fail on access.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Default table columns encapsulation"

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' Integer-typed accessor; the column starts at 0 rather than Nothing.
        ''' </summary>
        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The column the Author property on the parent row reads and compares against before
        ''' writing.
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class

    ''' <summary>
    ''' Child table of PV07 with the same thirteen columns as USERDATZUIDBERTable. PV07Row uses it
    ''' to hold LastModifiedBy.
    ''' </summary>
    Public Class USERDATAENIDBERTable
      Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

      Public ReadOnly PKEYColumn As ModelColumn(Of String)
      Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
      Public ReadOnly IDXColumn As ModelColumn(Of Integer)
      Public ReadOnly IDColumn As ModelColumn(Of String)
      Public ReadOnly IDFICColumn As ModelColumn(Of String)
      Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
      Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly IDDBColumn As ModelColumn(Of String)
      Public ReadOnly VALUEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
      Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
      Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
      Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
#End Region

      ''' <summary>
      ''' Registers under the name "USERDATAENIDBER". PV07Row.LastModifiedBy_ROW and the parent
      ''' relation look the table up by this name.
      ''' </summary>
      Public Sub New(parentTable As PV07Table)
        MyBase.New("USERDATAENIDBER", parentTable)
        'Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        IDColumn = New ModelColumn(Of String)("ID", Nothing)
        IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
        IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
        IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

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
        InitClass()
      End Sub

      ''' <summary>
      ''' Seeds the key from RowIdentifier; LastModifiedBy_ROW later replaces it with a GUID string.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(USERDATAENIDBERRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.RT_ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of USERDATAENIDBERTable. Its properties are laid out like those of
      ''' USERDATZUIDBERRow but cast _container to USERDATAENIDBERTable.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Default table columns encapsulation"

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property

        Public Property ID As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property

        Public Property IDFIC As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property

        Public Property IDQMODE As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property

        Public Property IDINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property IDDB As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property
#End Region
      End Class
    End Class

    ''' <summary>
    ''' Child table of PV07 holding the TEFI value. Unlike the two user tables, it has no ID-family
    ''' columns, only the key, the link, IDX and the VALUE family.
    ''' </summary>
    Public Class TEFITable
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
#End Region

      ''' <summary>
      ''' Registers under the name "TEFI". PV07Table's relation, PV07Row.TEFI_ROW and
      ''' PV07View.CreateColumns all look the table up by this name.
      ''' </summary>
      Public Sub New(parentTable As PV07Table)
        MyBase.New("TEFI", parentTable)
        'Columns
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
        VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
        VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
        VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

        Columns.Add(PKEYColumn)
        Columns.Add(REFPKEYColumn)
        Columns.Add(IDXColumn)
        Columns.Add(VALUEColumn)
        Columns.Add(VALUEFICColumn)
        Columns.Add(VALUEQMODEColumn)
        Columns.Add(VALUEINFOCONDPARAMColumn)
        Columns.Add(VALUEDBColumn)
        InitClass()
      End Sub

      ''' <summary>
      ''' Seeds the key from RowIdentifier, which TEFI_ROW overwrites with a GUID string for rows it
      ''' creates.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result.Item(PrimaryKeyColumn) = result.RowIdentifier

        Return result
      End Function

      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New TEFIRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType As Type
        Get
          Return GetType(TEFIRow)
        End Get
      End Property

      Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
          Return enumTableKind.RT_ChildTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row of TEFITable. PV07Row.TEFI_ROW returns rows of this type.
      ''' </summary>
      Public Class TEFIRow
        Inherits ObroFen.Data.ModelRow

#Region "Constructors"

        Public Sub New(table As TEFITable)
          MyBase.New(table)
        End Sub
#End Region

#Region "Default table columns encapsulation"

        Public Property PKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).PKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).PKEYColumn, value)
          End Set
        End Property

        Public Property REFPKEY As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).REFPKEYColumn, value)
          End Set
        End Property

        Public Property IDX As Integer
          Get
            Return Me.[Get](Of Integer)(CType(_container, TEFITable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.[Set](Of Integer)(CType(_container, TEFITable).IDXColumn, value)
          End Set
        End Property

        Public Property VALUE As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).VALUEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).VALUEColumn, value)
          End Set
        End Property

        Public Property VALUEFIC As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).VALUEFICColumn, value)
          End Set
        End Property

        Public Property VALUEQMODE As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).VALUEQMODEColumn, value)
          End Set
        End Property

        Public Property VALUEINFOCONDPARAM As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property

        ''' <summary>
        ''' The column PV07Row.TEFI reads and compares against before writing. The view exposes it
        ''' as TEFI_VALUEDB, labelled "TEFI".
        ''' </summary>
        Public Property VALUEDB As String
          Get
            Return Me.[Get](Of String)(CType(_container, TEFITable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.[Set](Of String)(CType(_container, TEFITable).VALUEDBColumn, value)
          End Set
        End Property

#End Region

      End Class
    End Class

    Partial Public Class PV07RowView
      Inherits ModelRowView

#Region "DefaultViewColumns"

      ''' <summary>
      ''' DisplayName from System.ComponentModel sets the label that property-driven UI shows for
      ''' this property, in place of the property name.
      ''' </summary>
      <DisplayName("BEZEICHNUNG")>
      Public Property PV07_BEZEICHNUNG As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).PV07_BEZEICHNUNGColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).PV07_BEZEICHNUNGColumn, value)
        End Set
      End Property

      <DisplayName("PKEY")>
      Public Property PV07_PKEY As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).PV07_PKEYColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).PV07_PKEYColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label "TEFI_DESC" matches PV07Row.TEFI_DESC, which reads the same VALUE column.
      ''' </summary>
      <DisplayName("TEFI_DESC")>
      Public Property TEFI_VALUE As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).TEFI_VALUEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).TEFI_VALUEColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' The label "TEFI" matches PV07Row.TEFI, which reads the same VALUEDB column. The view names
      ''' and the row names are thus swapped relative to the property names.
      ''' </summary>
      <DisplayName("TEFI")>
      Public Property TEFI_VALUEDB As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).TEFI_VALUEDBColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).TEFI_VALUEDBColumn, value)
        End Set
      End Property

      <DisplayName("TEFI_VALUEFIC")>
      Public Property TEFI_VALUEFIC As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).TEFI_VALUEFICColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).TEFI_VALUEFICColumn, value)
        End Set
      End Property

      <DisplayName("TEFI_VALUEINFOCONDPARAM")>
      Public Property TEFI_VALUEINFOCONDPARAM As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).TEFI_VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).TEFI_VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      ''' <summary>
      ''' Like every property here, it goes through the view column set up by CreateColumns, so the
      ''' view must have built its columns before rows are read.
      ''' </summary>
      <DisplayName("TEFI_VALUEQMODE")>
      Public Property TEFI_VALUEQMODE As String
        Get
          Return Me.[Get](Of String)(CType(_container, PV07View).TEFI_VALUEQMODEColumn)
        End Get
        Set(value As String)
          Me.[Set](Of String)(CType(_container, PV07View).TEFI_VALUEQMODEColumn, value)
        End Set
      End Property
#End Region

    End Class
#End Region
  End Class
End Namespace
