' Models rooms in memory as a main table of room rows with four child tables, plus a flat view
' that shows room columns next to ADRS value columns. ROOMTable builds its columns, then its child
' tables, then one relation per child from ROOM.PKEY to the child's REFPKEY column, and finally
' calls InitClass. A room row reaches its child rows by looking up this row's PKEY in an index
' over the child's REFPKEY column. The single-row accessors create and add a child row when none
' is found, so even reading them can add rows. Each string setter on a room row writes the same
' value into the child's VALUEDB and VALUE columns.
Imports System.Math
Imports Lib04.Xml.XmlTools
Imports PatConstants.PatConst
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Common.CommonFunctions
Imports PO7DataClassLibrary.BaseTypes.PO.ROOM
Namespace BaseTypes.PO.ROOM
Partial Public Class ROOMView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' The view's eight columns, assigned only in CreateColumns and null until it runs. The first
    ''' three read through ROOM table columns and the last five through ADRS table columns, so one
    ''' view row carries room fields and ADRS value fields side by side.
    ''' </summary>
    Protected _ROOM_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _ROOM_PARENTColumn As ModelColumn(Of String, String)
    Protected _ROOM_PKEYColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)

    '''  <summary>
    '''  Constructor of class ROOMView.
    '''  </summary>
    Public Sub New(ByVal document As ROOMDocument)
        ' Each call builds a new ROOMTable for the document, which creates its child tables and
        ' relations, and then passes it to the table constructor below.
        MyClass.New(New ROOMTable(document))
    End Sub

    Public Sub New(ByVal mt As ROOMTable)
        ' Names the view "ROOM" over the given table; that name matches the key CreateColumns uses
        ' to fetch the ROOM table from _tables.
        MyBase.New("ROOM", mt)
    End Sub

    Public Sub New(ByVal parentRow As ROOMRowView, ByVal relation As ModelRelation)
        ' Builds a "ROOM" view tied to a parent view row through the given relation; the overload
        ' below takes a plain table row instead.
        MyBase.New("ROOM", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As ROOMTable.ROOMRow, ByVal relation As ModelRelation)
        ' Same as the overload above, but the parent is given as a ROOMRow rather than a
        ' ROOMRowView.
        MyBase.New("ROOM", parentRow, relation)
    End Sub

    ''' <summary>
    '''   Creates the view columns.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        ' Fetches both source tables by name and casts them with DirectCast, so the entries under
        ' "ROOM" and "ADRS" must be a ROOMTable and an ADRSTable, or an InvalidCastException is
        ' thrown.
        Dim ROOMT As ROOMTable = DirectCast(_tables.Value("ROOM"), ROOMTable)
        Dim ADRST As ADRSTable = DirectCast(_tables.Value("ADRS"), ADRSTable)


        ' Each view column gets a name prefixed with its source table and is bound to the table
        ' column it reads and writes. The prefix keeps names apart when both tables have a column
        ' with the same name, such as PKEY.
        _ROOM_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("ROOM_BEZEICHNUNG", ROOMT.BEZEICHNUNGColumn)
        Columns.Add(_ROOM_BEZEICHNUNGColumn)

        _ROOM_PARENTColumn = New ModelColumn(Of String, String)("ROOM_PARENT", ROOMT.PARENTColumn)
        Columns.Add(_ROOM_PARENTColumn)

        ' ROOM_PKEY exposes the room key, which is the value child rows store in REFPKEY to point
        ' back at this room.
        _ROOM_PKEYColumn = New ModelColumn(Of String, String)("ROOM_PKEY", ROOMT.PKEYColumn)
        Columns.Add(_ROOM_PKEYColumn)

        ' From here on the columns come from the ADRS table. ROOMRowView labels ADRS_VALUEDB as
        ' "ADRS" and ADRS_VALUE as "ADRS_DESC", the same pairing ROOMRow uses for its ADRS and
        ' ADRS_DESC properties.
        _ADRS_VALUEColumn = New ModelColumn(Of String, String)("ADRS_VALUE", ADRST.VALUEColumn)
        Columns.Add(_ADRS_VALUEColumn)

        _ADRS_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_VALUEDB", ADRST.VALUEDBColumn)
        Columns.Add(_ADRS_VALUEDBColumn)

        _ADRS_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_VALUEFIC", ADRST.VALUEFICColumn)
        Columns.Add(_ADRS_VALUEFICColumn)

        _ADRS_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRS_VALUEINFOCONDPARAM", ADRST.VALUEINFOCONDPARAMColumn)
        Columns.Add(_ADRS_VALUEINFOCONDPARAMColumn)

        ' ADRS_VALUEQMODE is the last column added, so it comes after all other ADRS columns in
        ' the view's column list.
        _ADRS_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_VALUEQMODE", ADRST.VALUEQMODEColumn)
        Columns.Add(_ADRS_VALUEQMODEColumn)

    End Sub

    ''' <summary>
    ''' This getter and those below return the fields set by CreateColumns, so they return Nothing
    ''' if read before the columns exist.
    ''' </summary>
    Public ReadOnly Property ROOM_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _ROOM_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property ROOM_PARENTColumn As ModelColumn(Of String, String)
        Get
            Return _ROOM_PARENTColumn
        End Get
    End Property

    Public ReadOnly Property ROOM_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _ROOM_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ADRS_VALUEQMODEColumn
        End Get
    End Property


    ''' <summary>
    '''   Creates a data row for the view row of this view.
    ''' </summary>
    ''' <param name="innerRow">The table row to which the row which will be created must be attached.</param>
    ''' <returns>The new data row for this view.</returns>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        ' Wraps the table row in a typed view row owned by this view. innerRow must be a ROOMRow
        ' or the cast throws. Passing Me matters because ROOMRowView's properties cast their
        ' container back to ROOMView to reach the columns.
        Return New ROOMRowView(Me, DirectCast(innerRow, ROOMTable.ROOMRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            ' Matches the type NewRow creates, so code that uses RowType sees ROOMRowView.
            Return GetType(ROOMRowView)
        End Get
    End Property


    ''' <summary>
    ''' Holds room rows with PKEY, BEZEICHNUNG and PARENT, and owns the ROOMST01, USERDATAENIDBER,
    ''' USERDATZUIDBER and ADRS child tables that point back at it.
    ''' </summary>
    Public Class ROOMTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Read-only column fields, assigned in both constructors before AddColumns runs;
        ''' AddColumns adds these fields, so it has to run after the assignments or it would add
        ''' Nothing.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)
        Public ReadOnly PARENTColumn As ModelColumn(Of String)


        ''' <summary>
        ''' Used by Clone. It builds and adds the columns and calls InitClass, but does not call
        ''' CreateChildTables or CreateRelation; anything else a clone carries comes from InitClone.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ROOM")

            ' PKEY is the only ROOM column marked as primary key; the child tables point at it
            ' through REFPKEY.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            PARENTColumn = New ModelColumn(Of String)("PARENT", Nothing)


            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal document As ROOMDocument)
            ' Full constructor for a table inside a document: it builds the columns, the child
            ' tables and the relations, and calls InitClass last.
            MyBase.New("ROOM", document)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            PARENTColumn = New ModelColumn(Of String)("PARENT", Nothing)


            AddColumns()
            ' Child tables are created before the relations below, because each CreateRelation
            ' call looks up a child's REFPKEY column by the child table's name.
            CreateChildTables()

            ' Links ROOM.PKEY to the REFPKEY column of each child table, named the same as in
            ' CreateChildTables. The child names must match the names those tables pass to their
            ' base constructor, such as "USERDATAENIDBER" and "ADRS" further down. All four calls
            ' pass True as the last argument.
            MyBase.CreateRelation("ROOM_ROOMST01", Columns.Column("PKEY"), MyBase.Column("ROOMST01", "REFPKEY"), True)
            MyBase.CreateRelation("ROOM_USERDATAENIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ROOM_USERDATZUIDBER", Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
            MyBase.CreateRelation("ROOM_ADRS", Columns.Column("PKEY"), MyBase.Column("ADRS", "REFPKEY"), True)

            ' InitClass runs only after columns, child tables and relations exist, in this
            ' constructor and in the protected one.
            InitClass()
        End Sub


        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Starts the copy from the protected constructor, which gives it columns but no child
            ' tables, then lets InitClone fill it from this table.
            Return InitClone(New ROOMTable)
        End Function

        ''' <summary>
        ''' Adds the three columns in the order PKEY, BEZEICHNUNG, PARENT.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(PARENTColumn)
        End Sub

        ''' <summary>
        ''' Each child table is built with Me as its parent, and its constructor passes that parent
        ''' to its base class; the local variables are not used after that. A subclass that
        ''' overrides this must still create all four names, because the constructor then makes
        ''' relations to them.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim ROOMST01 As New ROOMST01View.ROOMST01Table(Me)

            Dim USERDATAENIDBER As New ROOMView.USERDATAENIDBERTable(Me)

            Dim USERDATZUIDBER As New ROOMView.USERDATZUIDBERTable(Me)

            Dim ADRS As New ADRSTable(Me)

        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' Builds a new view over this table; the parent relation and parent row passed in are
            ' not used.
            Return New ROOMView(Me)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' New room rows start with initialPrimaryKeyValue as their key, unlike the child
            ' tables, whose InitRow uses the row's RowIdentifier.
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates and initialises a row but does not add it; a caller must call AddRow, as the
            ' child-row accessors below do with their tables.
            Return InitRow(New ROOMRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ROOMRow)
            End Get
        End Property


        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Marks ROOM as a data table; its three child tables in this file report
                ' Tablekind_SubData.
                Return PatConstants.enumTableKind.Tablekind_Data
            End Get
        End Property

        ''' <summary>
        ''' Typed row for ROOMTable. Its column properties read and write the table's columns, and
        ''' its other properties reach into the four child tables using this row's PKEY.
        ''' </summary>
        Public Class ROOMRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As ROOMTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    ' Each column property casts _container to ROOMTable to reach the column
                    ' field, so the row must belong to a ROOMTable.
                    Return [Get](DirectCast(_container, ROOMTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ROOMTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](DirectCast(_container, ROOMTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ROOMTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property PARENT As String
                Get
                    ' PARENT is stored as a plain string; nothing in this class checks it against
                    ' another room's PKEY.
                    Return [Get](DirectCast(_container, ROOMTable).PARENTColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ROOMTable).PARENTColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' Default property, so row(i) or row(i, True) returns the ROOMST01 child at zero-based
            ''' position i among the rows whose REFPKEY equals this row's PKEY. When there are too
            ''' few rows it returns Nothing, unless ensureRow is True, in which case it first adds
            ''' the missing rows.
            ''' </summary>
            Default Public ReadOnly Property ROOMST01_Row(ByVal rowIndex As Integer, Optional ByVal ensureRow As Boolean = False) As ROOMST01View.ROOMST01Table.ROOMST01Row
                Get
                    ' Fetches the ROOMST01 child table of this row's table by name and casts it to
                    ' its typed class.
                    Dim ROOMST01 As ROOMST01View.ROOMST01Table = DirectCast(GetSafeChildTableProperties("ROOMST01"), ROOMST01View.ROOMST01Table)
                    ' Uses the index on REFPKEY to get the ROOMST01 rows whose REFPKEY equals this
                    ' row's PKEY. The same lookup is used for every child table in this class.
                    Dim rows As ModelRowCollection = ROOMST01.IndexContainer.GetIndex(ROOMST01.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count > rowIndex Then
                        Return DirectCast(rows(rowIndex), ROOMST01View.ROOMST01Table.ROOMST01Row)
                    Else
                        If ensureRow Then
                            Dim result As ROOMST01View.ROOMST01Table.ROOMST01Row
                            ' Adds rows until position rowIndex exists. Example: with no existing
                            ' rows and rowIndex 2, rows with IDX 0, 1 and 2 are added and the last
                            ' one, IDX 2, is returned.
                            Do
                                result = DirectCast(ROOMST01.NewRow, ROOMST01View.ROOMST01Table.ROOMST01Row)
                                ' Each added row gets a new GUID key in "N" format, 32 hex digits
                                ' with no hyphens, which replaces the key InitRow put there.
                                result.PKEY = Guid.NewGuid().ToString("N")
                                result.REFPKEY = Me.PKEY
                                ' IDX is the count before the add, so each new row's IDX equals
                                ' the position it takes in the list.
                                result.IDX = rows.Count
                                ROOMST01.AddRow(result)
                            Loop Until rows.Count > rowIndex
                            Return result
                        Else
                            ' Without ensureRow a missing position is not an error; the caller
                            ' gets Nothing and must check for it.
                            Return Nothing
                        End If
                    End If
                End Get
            End Property

            Public ReadOnly Property ROOMST01_Rows As IEnumerable(Of ROOMST01View.ROOMST01Table.ROOMST01Row)
                Get
                    Dim ROOMST01 As ROOMST01View.ROOMST01Table = DirectCast(GetSafeChildTableProperties("ROOMST01"), ROOMST01View.ROOMST01Table)
                    ' Returns every ROOMST01 row whose REFPKEY equals this PKEY as the typed row
                    ' class, without creating any rows.
                    Return ROOMST01.IndexContainer.GetIndex(ROOMST01.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of ROOMST01View.ROOMST01Table.ROOMST01Row)()
                End Get
            End Property

            ''' <summary>
            ''' Returns the first USERDATAENIDBER row for this room. If there is none, it creates
            ''' one, keys it and adds it, so reading this property can change the data.
            ''' </summary>
            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim USERDATAENIDBER As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim rows As ModelRowCollection = USERDATAENIDBER.IndexContainer.GetIndex(USERDATAENIDBER.REFPKEYColumn).Rows(Me.PKEY)
                    ' Rows.Count is an Integer used as a condition, so any nonzero count counts as
                    ' True. If several rows match, only the first is ever returned.
                    If rows.Count Then
                        Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(USERDATAENIDBER.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' The new child gets a fresh GUID key and this room's PKEY as REFPKEY;
                        ' unlike ROOMST01_Row, IDX is not set here.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        USERDATAENIDBER.AddRow(result)
                        Return result
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the USERDATAENIDBER child row. Through
            ''' USERDATAENIDBER_Row, both get and set create that child row if it is missing.
            ''' </summary>
            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATAENIDBER_Row
                        ' Writes only when Compare.String reports a difference. Then VALUEDB and
                        ' VALUE both get the same value, so LastModifiedBy_DESC shows the raw
                        ' value until something else changes VALUE.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the same child row that LastModifiedBy uses; it also creates the
            ''' row on first read.
            ''' </summary>
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Same lookup-or-create pattern as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
            ''' child table.
            ''' </summary>
            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim USERDATZUIDBER As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim rows As ModelRowCollection = USERDATZUIDBER.IndexContainer.GetIndex(USERDATZUIDBER.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count Then
                        Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(USERDATZUIDBER.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        USERDATZUIDBER.AddRow(result)
                        Return result
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Reads and writes VALUEDB of the USERDATZUIDBER child row, creating that row if it is
            ''' missing, like LastModifiedBy does for its own child table.
            ''' </summary>
            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With USERDATZUIDBER_Row
                        ' Writes only on a difference, and copies the value into both VALUEDB and
                        ' VALUE.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the USERDATZUIDBER child row, which Author's setter keeps equal to
            ''' VALUEDB.
            ''' </summary>
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property


            ''' <summary>
            ''' Lookup-or-create for the ADRS child row, matched by REFPKEY equal to this PKEY.
            ''' Reading it adds an ADRS row for a room that has none.
            ''' </summary>
            Public ReadOnly Property ADRS_Row As ADRSTable.ADRSRow
                Get
                    Dim ADRS As ADRSTable = DirectCast(GetSafeChildTableProperties("ADRS"), ADRSTable)
                    Dim rows As ModelRowCollection = ADRS.IndexContainer.GetIndex(ADRS.REFPKEYColumn).Rows(Me.PKEY)
                    If rows.Count Then
                        Return DirectCast(rows(0), ADRSTable.ADRSRow)
                    Else
                        Dim result As ADRSTable.ADRSRow = DirectCast(ADRS.NewRow, ADRSTable.ADRSRow)
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = Me.PKEY
                        ADRS.AddRow(result)
                        Return result
                    End If
                End Get
            End Property

            ''' <summary>
            ''' Room-level address value, kept in VALUEDB of the ADRS child row; ROOMView's
            ''' ADRS_VALUEDB column is bound to the same ADRS table column.
            ''' </summary>
            Public Property ADRS As String
                Get
                    Return ADRS_Row.VALUEDB
                End Get
                Set(ByVal value As String)
                    With ADRS_Row
                        ' Writes only on a difference, setting VALUEDB and VALUE to the same
                        ' string.
                        If Not Compare.String(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns the ADRS row's VALUE, the column ROOMView exposes as ADRS_VALUE and labels
            ''' "ADRS_DESC".
            ''' </summary>
            Public ReadOnly Property ADRS_DESC As String
                Get
                    Return ADRS_Row.VALUE
                End Get
            End Property

        End Class
    End Class

    ''' <summary>
    ''' Child table of ROOM, linked by REFPKEY to ROOM.PKEY through the "ROOM_USERDATAENIDBER"
    ''' relation. ROOMRow reads and writes its first row's VALUEDB and VALUE.
    ''' </summary>
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Thirteen read-only columns, assigned in both constructors before AddColumns; PKEY is the
        ''' key and IDX is the only Integer column.
        ''' </summary>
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

        ''' <summary>
        ''' Used by Clone: builds and adds columns and calls InitClass, without a parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATAENIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this table under the given ROOMTable. It creates no relation of its own;
        ''' ROOMTable's constructor links PKEY to this table's REFPKEY after this returns.
        ''' </summary>
        Public Sub New(ByVal parentTable As ROOMTable)
            MyBase.New("USERDATAENIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

            AddColumns()

            InitClass()
        End Sub


        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Copies through InitClone, starting from the parentless protected constructor.
            Return InitClone(New USERDATAENIDBERTable)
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
            ' New rows take their RowIdentifier as key; ROOMRow's accessor then replaces it with a
            ' GUID before adding the row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Creates and initialises a row but does not add it to the table.
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports this table as sub-data, unlike ROOM, which reports Tablekind_Data.
                Return PatConstants.enumTableKind.Tablekind_SubData
            End Get
        End Property

        ''' <summary>
        ''' Typed row; every property casts _container to USERDATAENIDBERTable to reach its column.
        ''' </summary>
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' REFPKEY holds the PKEY of the owning room; it is the column the REFPKEY index is
            ''' built on for lookups from ROOMRow.
            ''' </summary>
            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX holds an Integer; ROOMRow's accessor for this table does not set it, so it stays
            ''' at whatever NewRow and InitRow leave in it.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is the description-side value; ROOMRow's setters write it together with
            ''' VALUEDB and skip both when the new value matches VALUEDB.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is the value ROOMRow.LastModifiedBy reads and compares against before
            ''' writing.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Same column layout and behaviour as USERDATAENIDBERTable, under the name "USERDATZUIDBER",
    ''' linked to ROOM by the "ROOM_USERDATZUIDBER" relation and used by ROOMRow.Author.
    ''' </summary>
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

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

        ''' <summary>
        ''' Parentless constructor used by Clone; it builds and adds the columns and then calls
        ''' InitClass.
        ''' </summary>
        Protected Sub New()
            MyBase.New("USERDATZUIDBER")

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this table to its ROOMTable parent; the relation to ROOM.PKEY is created later,
        ''' by ROOMTable's constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As ROOMTable)
            MyBase.New("USERDATZUIDBER", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

            AddColumns()

            InitClass()
        End Sub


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

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Rows are keyed first by RowIdentifier; ROOMRow replaces that key with a GUID when it
            ' creates the row.
            result(PrimaryKeyColumn) = result.RowIdentifier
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

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                ' Reports sub-data, like the other child tables in this file.
                Return PatConstants.enumTableKind.Tablekind_SubData
            End Get
        End Property

        ''' <summary>
        ''' Typed row for USERDATZUIDBERTable; each property casts _container to that table type.
        ''' </summary>
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is what Author_DESC returns.
            ''' </summary>
            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what Author returns, and what its setter compares the new value against.
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    ''' <summary>
    ''' Child table of ROOM holding address values. It has the key, REFPKEY, IDX and the five VALUE
    ''' columns, but none of the ID columns the two tables above have. ROOMView reads five of its
    ''' columns directly.
    ''' </summary>
    Public Class ADRSTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("ADRS")

            ' Column names here must stay in step with ROOMView.CreateColumns, which binds to
            ' VALUEColumn, VALUEDBColumn, VALUEFICColumn, VALUEINFOCONDPARAMColumn and
            ' VALUEQMODEColumn.
            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Attaches this table under its ROOMTable parent; the "ROOM_ADRS" relation is added by
        ''' ROOMTable afterwards.
        ''' </summary>
        Public Sub New(ByVal parentTable As ROOMTable)
            MyBase.New("ADRS", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

            AddColumns()

            InitClass()
        End Sub


        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' Clone starts from the parentless constructor and is filled by InitClone.
            Return InitClone(New ADRSTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Same key rule as the other child tables: RowIdentifier first, replaced by a GUID in
            ' ROOMRow.ADRS_Row.
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ADRSRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Tablekind_SubData
            End Get
        End Property

        ''' <summary>
        ''' Typed row for ADRSTable; each property casts _container to ADRSTable.
        ''' </summary>
        Public Class ADRSRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As ADRSTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](DirectCast(_container, ADRSTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, ADRSTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is what ROOMRow.ADRS reads and what ROOMView shows as ADRS_VALUEDB under the
            ''' display name "ADRS".
            ''' </summary>
            Public Property VALUEDB As String
                Get
                    Return [Get](DirectCast(_container, ADRSTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, ADRSTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class ROOMRowView
        Inherits ModelRowView

        ''' <summary>
        ''' Each property reads and writes through a ROOMView column, casting _container to
        ''' ROOMView, so the row must be owned by a ROOMView such as the one NewRow passes in.
        ''' DisplayName supplies the label shown for the property.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")> Public Property ROOM_BEZEICHNUNG As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ROOM_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ROOM_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PARENT")> Public Property ROOM_PARENT As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ROOM_PARENTColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ROOM_PARENTColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' ROOM_PKEY can be set through the view; that changes the key that child rows match on in
        ''' REFPKEY.
        ''' </summary>
        <System.ComponentModel.DisplayName("PKEY")> Public Property ROOM_PKEY As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ROOM_PKEYColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ROOM_PKEYColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled "ADRS_DESC" because it carries the ADRS VALUE column, the same value
        ''' ROOMRow.ADRS_DESC returns.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_DESC")> Public Property ADRS_VALUE As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ADRS_VALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ADRS_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Labelled "ADRS" because it carries VALUEDB. Setting it here writes only VALUEDB; unlike
        ''' ROOMRow.ADRS, it does not also copy the value into VALUE.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS")> Public Property ADRS_VALUEDB As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ADRS_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ADRS_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Reads and writes the ADRS VALUEFIC column; its display name is the same as the property
        ''' name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_VALUEFIC")> Public Property ADRS_VALUEFIC As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ADRS_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ADRS_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("ADRS_VALUEINFOCONDPARAM")> Public Property ADRS_VALUEINFOCONDPARAM As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ADRS_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ADRS_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last view property, bound to ADRS VALUEQMODE; like the two before it, it is shown under
        ''' its own name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ADRS_VALUEQMODE")> Public Property ADRS_VALUEQMODE As String
            Get
                Return [Get](DirectCast(_container, ROOMView).ADRS_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, ROOMView).ADRS_VALUEQMODEColumn, value)
            End Set
        End Property


    End Class
End Class
End Namespace
