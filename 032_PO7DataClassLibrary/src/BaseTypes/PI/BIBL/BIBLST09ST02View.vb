' Defines a data view that joins rows of the BIBLST09ST02 table with one row each from a child
' table FAMPRIOLAND, along with the typed tables and rows behind it. BIBLST09ST02Table holds the
' main columns. When it is built under a BIBLST09 parent table, it also creates the FAMPRIOLAND
' child table and a relation from its PKEY to the child's REFPKEY. Each main row reaches its child
' row through FAMPRIOLAND_Row, which finds that row by REFPKEY or adds one on first read.
' BIBLST09ST02View exposes three main columns and five child columns under prefixed names, and
' BIBLST09ST02RowView reads and writes them through the view's column objects.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports ObroFen.Common
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.BIBL

''' <summary>
''' Every constructor passes the name BIBLST09_BIBLST09ST02 to the base view. The view can be built
''' over a whole table or below a parent row of the BIBLST09 or BIBLST09ST02 kinds, together with
''' the relation that links them.
''' </summary>
Public Class BIBLST09ST02View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Main-table columns as seen through the view. They stay Nothing until CreateColumns assigns
    ''' them, and the public read-only properties below return these fields.
    ''' </summary>
    Protected _BIBLST09ST02_FAMPRIONUMBERColumn As ModelColumn(Of String, String)
    Protected _BIBLST09ST02_FAMPRIODATEColumn As ModelColumn(Of Date, Date)
    Protected _BIBLST09ST02_FAMPRIOKINDColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' Child-table columns from FAMPRIOLAND, pulled into the same flat view so that one row view
    ''' carries the main row's values and its child row's values side by side.
    ''' </summary>
    Protected _FAMPRIOLAND_VALUEColumn As ModelColumn(Of String, String)
    Protected _FAMPRIOLAND_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FAMPRIOLAND_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FAMPRIOLAND_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FAMPRIOLAND_VALUEDBColumn As ModelColumn(Of String, String)

#Region "Construction"
	''' <summary>
	''' Root view over a whole table, with no parent row or relation.
	''' </summary>
	Public Sub New(ByVal mt As BIBLST09ST02Table)
		MyBase.New("BIBLST09_BIBLST09ST02", mt)
	End Sub

	''' <summary>
	''' This and the next three constructors build a view below a parent, which is either a row view
	''' or a raw row, of the BIBLST09 type or of this same BIBLST09ST02 type. CreateView picks among
	''' them by the parent's runtime type.
	''' </summary>
	Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09RowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLST09_BIBLST09ST02", parentRow, relation)
	End Sub

    Public Sub New(ByVal parentRow As BIBLST09View.BIBLST09Table.BIBLST09Row, ByVal relation As ModelRelation)
        MyBase.New("BIBLST09_BIBLST09ST02", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As BIBLST09ST02RowView, ByVal relation As ModelRelation)
        MyBase.New("BIBLST09_BIBLST09ST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As BIBLST09ST02Table.BIBLST09ST02Row, ByVal relation As ModelRelation)
        MyBase.New("BIBLST09_BIBLST09ST02", parentRow, relation)
    End Sub

	''' <summary>
	''' Maps each view column onto a source column: the first three onto the main table and the last
	''' five onto the FAMPRIOLAND child table, both fetched from _tables by name. The DirectCast
	''' calls throw InvalidCastException if those entries hold another table type. The order of the
	''' Add calls is the order of the columns in the view's Columns collection.
	''' </summary>
	Protected Overrides Sub CreateColumns()
        Dim mt As BIBLST09ST02Table = DirectCast(_tables("BIBLST09ST02"), BIBLST09ST02Table)
        Dim tblFAMPRIOLAND As FAMPRIOLANDTable = DirectCast(_tables("FAMPRIOLAND"), FAMPRIOLANDTable)

		' Each view column gets its own prefixed name, the source column it reads through, and
		' Nothing as the third argument. The prefix keeps FAMPRIOLAND's column names apart from
		' the main table's.
		_BIBLST09ST02_FAMPRIONUMBERColumn = New ModelColumn(Of String, String) _
            ("BIBLST09ST02_FAMPRIONUMBER", mt.FAMPRIONUMBERColumn, Nothing)
        Me.Columns.Add(_BIBLST09ST02_FAMPRIONUMBERColumn)
        _BIBLST09ST02_FAMPRIODATEColumn = New ModelColumn(Of Date, Date) _
            ("BIBLST09ST02_FAMPRIODATE", mt.FAMPRIODATEColumn, Nothing)
        Me.Columns.Add(_BIBLST09ST02_FAMPRIODATEColumn)
        _BIBLST09ST02_FAMPRIOKINDColumn = New ModelColumn(Of String, String) _
            ("BIBLST09ST02_FAMPRIOKIND", mt.FAMPRIOKINDColumn, Nothing)
        Me.Columns.Add(_BIBLST09ST02_FAMPRIOKINDColumn)

        ' Both VALUE and VALUEDB of the child row are exposed here. The row property FAMPRIOLAND
        ' writes one string into both, while FAMPRIOLAND_DESC reads only VALUE.
        _FAMPRIOLAND_VALUEColumn = New ModelColumn(Of String, String) _
            ("FAMPRIOLAND_VALUE", tblFAMPRIOLAND.VALUEColumn, Nothing)
        Me.Columns.Add(_FAMPRIOLAND_VALUEColumn)
        _FAMPRIOLAND_VALUEFICColumn = New ModelColumn(Of String, String) _
            ("FAMPRIOLAND_VALUEFIC", tblFAMPRIOLAND.VALUEFICColumn, Nothing)
        Me.Columns.Add(_FAMPRIOLAND_VALUEFICColumn)
        _FAMPRIOLAND_VALUEQMODEColumn = New ModelColumn(Of String, String) _
            ("FAMPRIOLAND_VALUEQMODE", tblFAMPRIOLAND.VALUEQMODEColumn, Nothing)
        Me.Columns.Add(_FAMPRIOLAND_VALUEQMODEColumn)
        _FAMPRIOLAND_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String) _
            ("FAMPRIOLAND_VALUEINFOCONDPARAM", tblFAMPRIOLAND.VALUEINFOCONDPARAMColumn, Nothing)
        Me.Columns.Add(_FAMPRIOLAND_VALUEINFOCONDPARAMColumn)
        _FAMPRIOLAND_VALUEDBColumn = New ModelColumn(Of String, String) _
            ("FAMPRIOLAND_VALUEDB", tblFAMPRIOLAND.VALUEDBColumn, Nothing)
        Me.Columns.Add(_FAMPRIOLAND_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' Read-only accessors for the fields filled in CreateColumns. The row view casts its container
    ''' to this class and uses them to get and set values.
    ''' </summary>
    Public ReadOnly Property BIBLST09ST02_FAMPRIONUMBERColumn() As ModelColumn(Of String, String)
        Get
            Return _BIBLST09ST02_FAMPRIONUMBERColumn
        End Get
    End Property
    Public ReadOnly Property BIBLST09ST02_FAMPRIODATEColumn() As ModelColumn(Of Date, Date)
        Get
            Return _BIBLST09ST02_FAMPRIODATEColumn
        End Get
    End Property
    Public ReadOnly Property BIBLST09ST02_FAMPRIOKINDColumn() As ModelColumn(Of String, String)
        Get
            Return _BIBLST09ST02_FAMPRIOKINDColumn
        End Get
    End Property

    Public ReadOnly Property FAMPRIOLAND_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _FAMPRIOLAND_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FAMPRIOLAND_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _FAMPRIOLAND_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FAMPRIOLAND_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _FAMPRIOLAND_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FAMPRIOLAND_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _FAMPRIOLAND_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FAMPRIOLAND_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _FAMPRIOLAND_VALUEDBColumn
        End Get
    End Property

#End Region

#Region "Common services"

    ''' <summary>
    ''' Wraps a raw row of the main table in a BIBLST09ST02RowView bound to this view. An inner row
    ''' of any other type makes the DirectCast throw.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New BIBLST09ST02RowView(Me, DirectCast(innerRow, BIBLST09ST02Table.BIBLST09ST02Row))
    End Function

    ''' <summary>
    ''' Reports the row view type this view hands out, which matches what NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(BIBLST09ST02RowView)
        End Get
    End Property
#End Region

#Region "Data table"
    ''' <summary>
    ''' Typed table of the main rows. PKEY, REFPKEY, REFPKEYMAIN and IDX sit next to the three
    ''' FAMPRIO data columns. PKEY is flagged as primary key and is the column the FAMPRIOLAND
    ''' relation starts from.
    ''' </summary>
    Public Class BIBLST09ST02Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Column objects are created once per table instance as ReadOnly fields, so row properties
        ''' can reach them through the container cast. The second constructor argument follows the
        ''' type: Nothing for strings, 0 for IDX and Date.MinValue for FAMPRIODATE.
        ''' </summary>
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly FAMPRIONUMBERColumn As New ModelColumn(Of String)("FAMPRIONUMBER", Nothing)
        Public ReadOnly FAMPRIODATEColumn As New ModelColumn(Of Date)("FAMPRIODATE", Date.MinValue)
        Public ReadOnly FAMPRIOKINDColumn As New ModelColumn(Of String)("FAMPRIOKIND", Nothing)

        ''' <summary>
        ''' Parameterless constructor used by Clone. It adds the columns but, unlike the
        ''' parent-table constructor, creates neither the FAMPRIOLAND child table nor the relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BIBLST09ST02")
            AddColumns()


            InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table sits under a BIBLST09 table. The order is columns first, then the
        ''' child table, then the relation that refers to both, and InitClass last.
        ''' </summary>
        Public Sub New(parentTable As BIBLST09View.BIBLST09Table)
            MyBase.New("BIBLST09ST02", parentTable)
            AddColumns()
            ' CreateChildTables has to come before the relation below, because the relation looks
            ' up the REFPKEY column of the table named FAMPRIOLAND.
            CreateChildTables()

            ' Bei der Erstellung der Tabellenrelation Referential-Integrity auf True setzen
            Me.CreateRelation("BIBLST09ST02_FAMPRIOLAND", Columns.Column("PKEY"), Column("FAMPRIOLAND", "REFPKEY"), True)


            InitClass()
        End Sub

#Region "Common services"
        ''' <summary>
        ''' Clone starts from the parameterless constructor and hands the fresh table to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BIBLST09ST02Table())
        End Function

        ''' <summary>
        ''' Registers the ReadOnly column fields in the table's Columns collection. Both
        ''' constructors call it before anything else, so later steps can find columns by name, as
        ''' the relation does with PKEY.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.USERDATZUIDBERColumn)
            Me.Columns.Add(Me.USERDATAENIDBERColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.REFPKEYMAINColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.FAMPRIONUMBERColumn)
            Me.Columns.Add(Me.FAMPRIODATEColumn)
            Me.Columns.Add(Me.FAMPRIOKINDColumn)
        End Sub

        ''' <summary>
        ''' Constructs the FAMPRIOLAND child table with this table as parent. The local variable is
        ''' not kept, so later code reaches the child only by name, as CreateRelation and
        ''' GetSafeChildTableProperties do. Being Overridable, this method lets a subclass replace
        ''' the child tables created here.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim tblFAMPRIOLAND As FAMPRIOLANDTable = New FAMPRIOLANDTable(Me)
        End Sub


#End Region

#Region "Convenience properties"

#End Region


#Region "Convenience functions"
        ''' <summary>
        ''' Chooses the view constructor by the parent's runtime type. No parent gives a root view,
        ''' the four known parent kinds get a view below them with parentRelation, and anything else
        ''' falls back to the base class. For example, a BIBLST09ST02RowView parent yields a view
        ''' nested under another row of this same table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BIBLST09ST02View(Me)
            ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09RowView Then
                Return New BIBLST09ST02View(DirectCast(parentRow, BIBLST09View.BIBLST09RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLST09View.BIBLST09Table.BIBLST09Row Then
                Return New BIBLST09ST02View(DirectCast(parentRow, BIBLST09View.BIBLST09Table.BIBLST09Row), parentRelation)
            ElseIf TypeOf parentRow Is BIBLST09ST02View.BIBLST09ST02RowView Then
                Return New BIBLST09ST02View(DirectCast(parentRow, BIBLST09ST02View.BIBLST09ST02RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row Then
                Return New BIBLST09ST02View(DirectCast(parentRow, BIBLST09ST02View.BIBLST09ST02Table.BIBLST09ST02Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function
#End Region

        ''' <summary>
        ''' Gives a new row its primary key from the row's RowIdentifier before returning it, so a
        ''' row from NewRow already has its key set without the caller assigning one.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' Neue Row erstellen
        Public Overrides Function NewRow() As ModelRowBase
            ' Builds the typed row and runs InitRow on it. FAMPRIOLAND_Row calls AddRow
            ' separately, after setting its own fields on the child row it gets this way.
            Return InitRow(New BIBLST09ST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BIBLST09ST02Row)
            End Get
        End Property

        ''' <summary>
        ''' The main table is marked Specialized, while its FAMPRIOLAND child reports Dictionary.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Specialized
            End Get
        End Property

#Region "Data row"
        ''' <summary>
        ''' Typed row. Each property casts _container to BIBLST09ST02Table to fetch its column
        ''' object, then reads or writes through the base row's Get and Set.
        ''' </summary>
        Public Class BIBLST09ST02Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As BIBLST09ST02Table)
                MyBase.New(table)
            End Sub

#Region "Interface to row"
            ''' <summary>
            ''' InitRow fills PKEY on creation. FAMPRIOLAND_Row matches this key against the child's
            ''' REFPKEY, so after PKEY changes the old child row no longer matches. The next read of
            ''' FAMPRIOLAND_Row then adds a new child unless one already carries the new value as
            ''' REFPKEY.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).PKEYColumn, Value)
                End Set
            End Property

            Public Property USERDATZUIDBER() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).USERDATZUIDBERColumn, Value)
                End Set
            End Property

            Public Property USERDATAENIDBER() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).USERDATAENIDBERColumn, Value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEYMAIN() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).REFPKEYMAINColumn, Value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).IDXColumn, Value)
                End Set
            End Property

            Public Property FAMPRIONUMBER() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).FAMPRIONUMBERColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).FAMPRIONUMBERColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' FAMPRIODATE is a non-nullable Date. Its table column is created with Date.MinValue
            ''' as the second argument.
            ''' </summary>
            Public Property FAMPRIODATE() As Date
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).FAMPRIODATEColumn)
                End Get
                Set(ByVal Value As Date)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).FAMPRIODATEColumn, Value)
                End Set
            End Property

            Public Property FAMPRIOKIND() As String
                Get
                    Return Me.Get(DirectCast(_container, BIBLST09ST02Table).FAMPRIOKINDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, BIBLST09ST02Table).FAMPRIOKINDColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Returns this row's FAMPRIOLAND child row and creates it on demand, so even a read
            ''' can change the child table. It gets the child table by name, looks up the REFPKEY
            ''' index for rows equal to this row's PKEY, and returns the first match. For example,
            ''' with PKEY "a1" and two child rows whose REFPKEY is "a1", the first entry of the
            ''' index result is returned. With none, a new row is added.
            ''' </summary>
            Public ReadOnly Property FAMPRIOLAND_Row() As FAMPRIOLANDTable.FAMPRIOLANDRow
                Get
                    Dim tbl As FAMPRIOLANDTable = DirectCast(GetSafeChildTableProperties("FAMPRIOLAND"), FAMPRIOLANDTable)
                    Dim rows As ModelRowCollection = tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)

                    ' Count is an Integer converted to Boolean, so any non-zero count counts as a
                    ' match. When there is more than one match, the rows after the first are
                    ' ignored.
                    If rows.Count Then
                        Return rows(0)
                    End If

                    ' No child row exists yet. NewRow builds one and sets its PKEY from
                    ' RowIdentifier, and the code then overwrites PKEY with a new GUID in format N
                    ' (32 hexadecimal digits, no hyphens). It links the row through REFPKEY and
                    ' adds it to the table.
                    Dim result As FAMPRIOLANDTable.FAMPRIOLANDRow = DirectCast(tbl.NewRow(), FAMPRIOLANDTable.FAMPRIOLANDRow)
                    result.PKEY = System.Guid.NewGuid.ToString("N")
                    result.REFPKEY = Me.PKEY
                    tbl.AddRow(result)
                    Return result
                End Get
            End Property

            ''' <summary>
            ''' Value of the child row stored in VALUEDB. Reading it can add a child row through
            ''' FAMPRIOLAND_Row.
            ''' </summary>
            Public Property FAMPRIOLAND() As String
                Get
                    Return FAMPRIOLAND_Row.VALUEDB
                End Get
                Set(ByVal Value As String)
                    With FAMPRIOLAND_Row
                        ' The comparison from CommonFunctions decides whether anything is written.
                        ' When it reports the strings equal, neither VALUEDB nor VALUE is touched.
                        ' Otherwise both receive Value, so the description read by
                        ' FAMPRIOLAND_DESC matches the stored value.
                        If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, Value) Then
                            .VALUEDB = Value
                            .VALUE = Value 'Tabelleneinträge aus der Stammdatentabelle FAMPRIOLAND sind als kontextabhängig zu betrachten.
                        End If
                    End With
                End Set
            End Property

            ''' <summary>
            ''' Returns VALUE of the child row, the column the setter above fills together with
            ''' VALUEDB. It can differ from FAMPRIOLAND when VALUE is written separately, for
            ''' example through FAMPRIOLANDRow.VALUE.
            ''' </summary>
            Public ReadOnly Property FAMPRIOLAND_DESC() As String
                Get
                    Return FAMPRIOLAND_Row.VALUE
                End Get
            End Property

#End Region


        End Class
#End Region

    End Class
#End Region

#Region "child table FAMPRIOLAND"
    ''' <summary>
    ''' Child table under BIBLST09ST02Table whose rows point to a main row through REFPKEY, and the
    ''' main row's FAMPRIOLAND_Row finds or creates the matching row. Its five string value columns
    ''' are the ones the view exposes with the FAMPRIOLAND_ prefix.
    ''' </summary>
    Public Class FAMPRIOLANDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        ''' <summary>
        ''' Parameterless constructor used by Clone. The other constructor attaches the table to a
        ''' BIBLST09ST02Table parent, which is how CreateChildTables builds it.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FAMPRIOLAND")
            AddColumns()
            InitClass()
        End Sub


        Public Sub New(ByVal parentTable As BIBLST09ST02Table)
            MyBase.New("FAMPRIOLAND", parentTable)
            AddColumns()
            InitClass()
        End Sub

#Region "Common services"
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FAMPRIOLANDTable)
        End Function

        ''' <summary>
        ''' Same registration pattern as the main table. The parent's CreateRelation finds REFPKEY
        ''' by name, so it relies on that column being among those added here.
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

#Region "Convenience properties"

#End Region
        ''' <summary>
        ''' As in the main table, a new row's primary key comes from RowIdentifier. FAMPRIOLAND_Row
        ''' replaces it with a GUID right after.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ' Neue Row erstellen
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FAMPRIOLANDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FAMPRIOLANDRow)
            End Get
        End Property

        ''' <summary>
        ''' Marks this table as Dictionary, which sets it apart from the Specialized main table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Dictionary
            End Get
        End Property


        ''' <summary>
        ''' Typed child row with the same cast-and-delegate accessors as BIBLST09ST02Row. REFPKEY
        ''' holds the PKEY of the main row it belongs to.
        ''' </summary>
        Public Class FAMPRIOLANDRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As FAMPRIOLANDTable)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).PKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).PKEYColumn, Value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).REFPKEYColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).REFPKEYColumn, Value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).IDXColumn)
                End Get
                Set(ByVal Value As Integer)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).IDXColumn, Value)
                End Set
            End Property
            Public Property VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).VALUEColumn, Value)
                End Set
            End Property
            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).VALUEFICColumn, Value)
                End Set
            End Property
            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).VALUEQMODEColumn, Value)
                End Set
            End Property
            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEDB is what the main row's FAMPRIOLAND property reads, and what it compares
            ''' against before writing.
            ''' </summary>
            Public Property VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, FAMPRIOLANDTable).VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(_container, FAMPRIOLANDTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region "RowViewClass"
    Partial Public Class BIBLST09ST02RowView
        Inherits ModelRowView
#Region "COMEntsz"

        ''' <summary>
        ''' Each row-view property casts _container to BIBLST09ST02View and goes through that view's
        ''' column objects, so a container of another type makes the DirectCast throw. The
        ''' DisplayName drops the BIBLST09ST02_ prefix from the property name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FAMPRIONUMBER")> Public Property BIBLST09ST02_FAMPRIONUMBER() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).BIBLST09ST02_FAMPRIONUMBERColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).BIBLST09ST02_FAMPRIONUMBERColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAMPRIODATE")> Public Property BIBLST09ST02_FAMPRIODATE() As Date
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).BIBLST09ST02_FAMPRIODATEColumn)
            End Get
            Set(ByVal Value As Date)
                Me.Set(DirectCast(_container, BIBLST09ST02View).BIBLST09ST02_FAMPRIODATEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAMPRIOKIND")> Public Property BIBLST09ST02_FAMPRIOKIND() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).BIBLST09ST02_FAMPRIOKINDColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).BIBLST09ST02_FAMPRIOKINDColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under the name FAMPRIOLAND_DESC, which matches the row property of that name,
        ''' since both read the VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("FAMPRIOLAND_DESC")> Public Property FAMPRIOLAND_VALUE() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAMPRIOLAND_VALUEFIC")> Public Property FAMPRIOLAND_VALUEFIC() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEFICColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEFICColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAMPRIOLAND_VALUEQMODE")> Public Property FAMPRIOLAND_VALUEQMODE() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEQMODEColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEQMODEColumn, Value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FAMPRIOLAND_VALUEINFOCONDPARAM")> Public Property FAMPRIOLAND_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property

        ''' <summary>
        ''' Shown under the name FAMPRIOLAND, which matches the row property that reads and writes
        ''' VALUEDB. This setter writes through the view column rather than through that row
        ''' property, so the copy into VALUE made there is not part of this code.
        ''' </summary>
        <System.ComponentModel.DisplayName("FAMPRIOLAND")> Public Property FAMPRIOLAND_VALUEDB() As String
            Get
                Return Me.Get(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEDBColumn)
            End Get
            Set(ByVal Value As String)
                Me.Set(DirectCast(_container, BIBLST09ST02View).FAMPRIOLAND_VALUEDBColumn, Value)
            End Set
        End Property

#End Region
    End Class
#End Region

End Class
End Namespace
