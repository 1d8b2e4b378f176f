' Defines a view over BIBLIMPOST03ST01 rows, along with the typed table, the CLASS_BER child table
' and the row classes the view needs. The table owns CLASS_BER and links its PKEY to
' CLASS_BER.REFPKEY. Each BIBLIMPOST03ST01 row reaches its child row by looking up REFPKEY in an
' index, and creates that child the first time it is read if none exists. The child's VALUEDB and
' VALUE columns back the row's CLASS_BER and CLASS_BER_DESC properties. The view copies five child
' columns into prefixed view columns, which BIBLIMPOST03ST01RowView reads and writes, and
' CreateView picks the view constructor that matches the parent row's type.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PI.BIBLIMP
''' <summary>
''' Every constructor passes the name BIBLIMPOST03_BIBLIMPOST03ST01 to the base. The view covers
''' either a whole BIBLIMPOST03ST01Table or only the rows reached from a parent row through a
''' relation, and its rows are BIBLIMPOST03ST01RowView objects.
''' </summary>
Public Class BIBLIMPOST03ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These fields are set in CreateColumns, not in the constructors, so they and the properties
    ''' that return them stay Nothing until CreateColumns has run.
    ''' </summary>
    Protected _CLASS_BER_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _CLASS_BER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _CLASS_BER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _CLASS_BER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _CLASS_BER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds the view over the whole table mt with no parent row; CreateView uses this constructor
    ''' when it gets no parent row.
    ''' </summary>
    Public Sub New(mt As BIBLIMPOST03ST01Table)
        MyBase.New("BIBLIMPOST03_BIBLIMPOST03ST01", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row constructors differ only in the parameter type, so CreateView can call
    ''' each one with a typed cast; all of them pass the row and relation to the base unchanged.
    ''' </summary>
    Public Sub New(parentRow As BIBLIMPOST03View.BIBLIMPOST03RowView, relation As ModelRelation)
        MyBase.New("BIBLIMPOST03_BIBLIMPOST03ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row, relation As ModelRelation)
        MyBase.New("BIBLIMPOST03_BIBLIMPOST03ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLIMPOST03ST01RowView, relation As ModelRelation)
        MyBase.New("BIBLIMPOST03_BIBLIMPOST03ST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row, relation As ModelRelation)
        MyBase.New("BIBLIMPOST03_BIBLIMPOST03ST01", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Each view column pairs a prefixed name with a column of the CLASS_BER child table, so the
    ''' view shows child values beside its own rows.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
    Dim childTable As CLASS_BERTable
        ' The child table is looked up by name in _tables and converted to CLASS_BERTable, so it
        ' must already be registered under CLASS_BER when this runs.
        childTable = _tables("CLASS_BER")

        ' The CLASS_BER_ prefix keeps view names apart from the child's bare names, for example
        ' VALUE becomes CLASS_BER_VALUE.
        _CLASS_BER_VALUEColumn = New Generic.ModelColumn(Of String, String)("CLASS_BER_VALUE", childTable.VALUEColumn)
        Columns.Add(_CLASS_BER_VALUEColumn)

        _CLASS_BER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEFIC", childTable.VALUEFICColumn)
        Columns.Add(_CLASS_BER_VALUEFICColumn)

        _CLASS_BER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEQMODE", childTable.VALUEQMODEColumn)
        Columns.Add(_CLASS_BER_VALUEQMODEColumn)

        _CLASS_BER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEINFOCONDPARAM", childTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(_CLASS_BER_VALUEINFOCONDPARAMColumn)

        _CLASS_BER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("CLASS_BER_VALUEDB", childTable.VALUEDBColumn)
        Columns.Add(_CLASS_BER_VALUEDBColumn)

    End Sub ' CreateColumns
    '---------------------------

    Public ReadOnly Property CLASS_BER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property CLASS_BER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property CLASS_BER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property CLASS_BER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property CLASS_BER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
        Get
            Return _CLASS_BER_VALUEDBColumn
        End Get
    End Property
    '---------------------------

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        ' The cast needs the inner row to be a BIBLIMPOST03ST01Row; any other row type makes CType
        ' throw an InvalidCastException.
        Return New BIBLIMPOST03ST01RowView(Me, CType(innerRow, BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row))
    End Function ' NewRow

    ''' <summary>
    ''' Must name the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BIBLIMPOST03ST01RowView)
        End Get
    End Property ' RowType
    '---------------------------



    Public Class BIBLIMPOST03ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The fields are ReadOnly, so each constructor must assign all six before AddColumns adds
        ''' them to Columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly USERDATZUIDBERColumn As Generic.ModelColumn(Of String)
        Public ReadOnly USERDATAENIDBERColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYMAINColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)


        ''' <summary>
        ''' Called by Clone. It adds the six columns but creates no CLASS_BER child table and no
        ''' relation.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BIBLIMPOST03ST01")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            AddColumns()
            InitClass()
        End Sub ' New

        ''' <summary>
        ''' Order matters here: CreateRelation looks up PKEY by name, so the columns must already be
        ''' in the collection. CreateChildTables must also run first, because the relation reads
        ''' REFPKEY from the CLASS_BER table.
        ''' </summary>
        Public Sub New(parentTable As BIBLIMPOST03View.BIBLIMPOST03Table)
            MyBase.New("BIBLIMPOST03ST01", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            USERDATZUIDBERColumn = New Generic.ModelColumn(Of String)("USERDATZUIDBER")
            USERDATAENIDBERColumn = New Generic.ModelColumn(Of String)("USERDATAENIDBER")
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            REFPKEYMAINColumn = New Generic.ModelColumn(Of String)("REFPKEYMAIN")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to CLASS_BER.REFPKEY under the name
            ' BIBLIMPOST03ST01_CLASS_BER; CLASS_BER_Row uses the same pairing when it looks up and
            ' creates child rows.
            CreateRelation("BIBLIMPOST03ST01_CLASS_BER", Columns("PKEY"), Me("CLASS_BER", "REFPKEY"), True)
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            ' The clone starts from the protected constructor, so it gets the six columns but not
            ' the child table or the relation that the public constructor builds.
            Return InitClone(New BIBLIMPOST03ST01Table())
        End Function ' Clone
        '---------------------------

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
        End Sub ' AddColumns

        ''' <summary>
        ''' Overridable, so a subclass can create other child tables. The new table is not kept in a
        ''' field, and later code reaches it only by the name CLASS_BER, as CreateRelation and
        ''' CLASS_BER_Row do.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim CLASS_BERTable As New CLASS_BERTable(Me)
        End Sub ' CreateChildTables
        '---------------------------

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            ' A null parent gives a view over the whole table. The parent's type is then checked
            ' against the four types the view constructors accept, and any other type falls back
            ' to the base implementation.
            Dim resultView As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                resultView = New BIBLIMPOST03ST01View(Me)
            ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03RowView Then
                resultView = New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03View.BIBLIMPOST03RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row Then
                resultView = New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST03ST01RowView Then
                resultView = New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03ST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row Then
                resultView = New BIBLIMPOST03ST01View(CType(parentRow, BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row), parentRelation)
            Else
                resultView = MyBase.CreateView(parentRelation, parentRow)
            End If
            Return resultView
        End Function ' CreateView

        '----------------------

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Each row made by NewRow gets its row identifier as its primary key, so PKEY is
            ' filled before the row is added anywhere.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function ' InitRow

        Public Overrides Function NewRow() As ModelRowBase
            ' InitRow runs before the row is returned, so callers always get a row with PKEY
            ' already set.
            Return (InitRow(New BIBLIMPOST03ST01Row(Me)))
        End Function ' NewRow

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BIBLIMPOST03ST01Row)
            End Get
        End Property ' RowType

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' Marks this table as a secondary table, while CLASS_BERTable reports ChildTable.
                Return PatConstants.enumTableKind.SecondaryTable
            End Get
        End Property ' TableKind
        '------------------------

        Public Class BIBLIMPOST03ST01Row
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' Every property below casts the owning container to BIBLIMPOST03ST01Table and reads
            ''' or writes the matching column, so the row must belong to that table type.
            ''' </summary>
            Public Sub New(table As BIBLIMPOST03ST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, BIBLIMPOST03ST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BIBLIMPOST03ST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return Me.Get(CType(_container, BIBLIMPOST03ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BIBLIMPOST03ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return Me.Get(CType(_container, BIBLIMPOST03ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BIBLIMPOST03ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, BIBLIMPOST03ST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BIBLIMPOST03ST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return Me.Get(CType(_container, BIBLIMPOST03ST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, BIBLIMPOST03ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, BIBLIMPOST03ST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, BIBLIMPOST03ST01Table).IDXColumn, value)
                End Set
            End Property

            '-------------------------------------
            ' Look for/create child row
            Public ReadOnly Property CLASS_BER_Row() As CLASS_BERTable.CLASS_BERRow
                Get
                    ' Make sure child table is initialized
                    Dim childTable As CLASS_BERTable
                    ' Reading this property can add a row. It finds the CLASS_BER rows whose
                    ' REFPKEY equals this row's PKEY, returns the first one if any exist, and
                    ' otherwise creates a new row and adds it to the child table.
                    childTable = GetSafeChildTableProperties("CLASS_BER")

                    ' Create index on specified column
                    Dim childIndex As Data.Indexes.ModelIndex = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn)

                    ' Do lookup by PKEY (or unique/indexed identifier)
                    Dim childRows As Data.Collections.ModelRowCollection = childIndex.GetRows(Of String)(PKEY)

                    ' Look for existing row or create one
                    Dim result As CLASS_BERTable.CLASS_BERRow
                    ' If several child rows match, only the first in the index result is returned;
                    ' the others are never reached through this property.
                    If Not childRows.Count = 0 Then
                        result = childRows(0)
                    Else
                        result = childTable.NewRow()
                        ' NewRow has already set PKEY to the row identifier; here it is replaced
                        ' by a new GUID in N format, which is 32 hex digits with no hyphens.
                        result.PKEY = System.Guid.NewGuid().ToString("N")
                        ' Ties the new child to this row. For example, a parent with PKEY A gets a
                        ' child with REFPKEY A, which is the value the index lookup above searches
                        ' for.
                        result.REFPKEY = PKEY
                        ' Without AddRow the new row would stay outside the child table, so the
                        ' next read would not find it and would create another one.
                        childTable.AddRow(result)
                    End If


                    Return result
                End Get
            End Property

            '-------------------------
            Public Property CLASS_BER As String
                Get
                    ' The getter goes through CLASS_BER_Row, so reading CLASS_BER on a row that
                    ' has no child yet adds a CLASS_BER row first.
                    Return CLASS_BER_Row.VALUEDB
                End Get
                Set
                    Dim r As CLASS_BERTable.CLASS_BERRow = CLASS_BER_Row
                    ' Writes only when Compare.String reports a difference, so setting the current
                    ' value again leaves the child row untouched. A new value goes to both VALUEDB
                    ' and VALUE, so CLASS_BER_DESC then returns the same text as CLASS_BER until
                    ' VALUE is changed some other way.
                    If Not Compare.String(r.VALUEDB, Value) Then
                        r.VALUEDB = Value
                        r.VALUE = Value
                    End If
                    r = Nothing
                End Set
            End Property ' CLASS_BER

            '-------------------------------------
            Public ReadOnly Property CLASS_BER_DESC As String
                Get
                    ' Returns VALUE, which the CLASS_BER setter overwrites with the value it is
                    ' given; like CLASS_BER, reading this can create the child row.
                    Return CLASS_BER_Row.VALUE
                End Get
            End Property ' CLASS_BER_DESC

        End Class
    End Class

    ' ----------------------------------------------
    Public Class CLASS_BERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Each CLASS_BER row points back to its BIBLIMPOST03ST01 row through REFPKEY. VALUEDB and
        ''' VALUE back the parent row's CLASS_BER and CLASS_BER_DESC properties, and the view maps
        ''' five of these eight columns.
        ''' </summary>
        Public ReadOnly PKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As Generic.ModelColumn(Of String)


        ''' <summary>
        ''' Called by Clone; unlike the public constructor, it takes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("CLASS_BER")
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub ' New

        ''' <summary>
        ''' Created by BIBLIMPOST03ST01Table.CreateChildTables with that table as parent; this table
        ''' creates no child tables of its own.
        ''' </summary>
        Public Sub New(parentTable As BIBLIMPOST03ST01Table)
            MyBase.New("CLASS_BER", parentTable)
            PKEYColumn = New Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New Generic.ModelColumn(Of String)("REFPKEY")
            IDXColumn = New Generic.ModelColumn(Of Integer)("IDX")
            VALUEColumn = New Generic.ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New Generic.ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New Generic.ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New Generic.ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New CLASS_BERTable())
        End Function ' Clone
        '---------------------------

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub ' AddColumns

        '----------------------

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Same rule as the parent table: a new row's PKEY starts as its row identifier, and
            ' CLASS_BER_Row then replaces it with a GUID.
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function ' InitRow

        Public Overrides Function NewRow() As ModelRowBase
            Return (InitRow(New CLASS_BERRow(Me)))
        End Function ' NewRow

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(CLASS_BERRow)
            End Get
        End Property ' RowType

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                ' ChildTable here, against SecondaryTable for the owning BIBLIMPOST03ST01Table.
                Return PatConstants.enumTableKind.ChildTable
            End Get
        End Property ' TableKind
        '------------------------


        Public Class CLASS_BERRow
            Inherits ObroFen.Data.ModelRow

            ''' <summary>
            ''' As in the parent row class, each property casts the owning table to CLASS_BERTable
            ''' and reads or writes the matching column.
            ''' </summary>
            Public Sub New(table As CLASS_BERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, CLASS_BERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, CLASS_BERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, CLASS_BERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class


    Partial Public Class BIBLIMPOST03ST01RowView
        Inherits ModelRowView

        ''' <summary>
        ''' The display names cross over: CLASS_BER_VALUE is shown as CLASS_BER_DESC and
        ''' CLASS_BER_VALUEDB as CLASS_BER. This matches the row properties, where CLASS_BER_DESC
        ''' returns VALUE and CLASS_BER returns VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("CLASS_BER_DESC")>
        Public Property CLASS_BER_VALUE As String
            Get
                ' Each property here casts the owning container to BIBLIMPOST03ST01View and reads
                ' through one of the five columns built in CreateColumns.
                Return Me.Get(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEColumn)
            End Get
            Set
                ' This setter writes the view column and does not call
                ' BIBLIMPOST03ST01Row.CLASS_BER, whose setter keeps VALUE and VALUEDB equal.
                Me.Set(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEColumn, Value)
            End Set
        End Property ' CLASS_BER_VALUE


        ''' <summary>
        ''' Shown under its own column name, unlike the VALUE and VALUEDB properties whose display
        ''' names are swapped for the row property names.
        ''' </summary>
        <System.ComponentModel.DisplayName("CLASS_BER_VALUEFIC")>
        Public Property CLASS_BER_VALUEFIC As String
            Get
                Return Me.Get(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEFICColumn)
            End Get
            Set
                Me.Set(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEFICColumn, Value)
            End Set
        End Property ' CLASS_BER_VALUEFIC


        <System.ComponentModel.DisplayName("CLASS_BER_VALUEQMODE")>
        Public Property CLASS_BER_VALUEQMODE As String
            Get
                Return Me.Get(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEQMODEColumn)
            End Get
            Set
                Me.Set(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEQMODEColumn, Value)
            End Set
        End Property ' CLASS_BER_VALUEQMODE


        <System.ComponentModel.DisplayName("CLASS_BER_VALUEINFOCONDPARAM")>
        Public Property CLASS_BER_VALUEINFOCONDPARAM As String
            Get
                Return Me.Get(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn)
            End Get
            Set
                Me.Set(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property ' CLASS_BER_VALUEINFOCONDPARAM

        <System.ComponentModel.DisplayName("CLASS_BER")>
        Public Property CLASS_BER_VALUEDB As String
            Get
                Return Me.Get(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEDBColumn)
            End Get
            Set
                ' Writes only the CLASS_BER_VALUEDB view column and leaves CLASS_BER_VALUE alone,
                ' whereas the row's CLASS_BER setter writes both VALUEDB and VALUE.
                Me.Set(CType(_container, BIBLIMPOST03ST01View).CLASS_BER_VALUEDBColumn, Value)
            End Set
        End Property ' CLASS_BER_VALUEDB

    End Class

    ' ----------------------------------------------
End Class
End Namespace
