' Defines a typed data model for one sub-table of the K024 table, its two child tables ARTEL and
' BEFCODEEL, and a view that shows the child values as columns of each sub-table row. The
' sub-table constructor adds its own columns, then builds both child tables with itself as parent,
' then links each child's REFPKEY to its own PKEY, so relations are only made after the child
' tables exist. Each sub-table row reaches its ARTEL or BEFCODEEL data through a get-or-create
' lookup on the child's REFPKEY index, which adds a child row the first time it is read. The view
' finds both child tables by name in CreateColumns and builds ten view columns from their columns,
' which the row view's properties then read and write. CreateView chooses a view constructor by
' the runtime type of the parent row.
Imports PatConstants
Imports ObroFen
Imports ObroFen.Collections
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports System.ComponentModel

Namespace BaseTypes.P6.K024
Partial Public Class BV_WOFLDEFBERView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "StronglyTypedTable"
    ''' <summary>
    ''' Sub-table whose rows are linked to a K024 parent row through REFPKEY and own at most one
    ''' ARTEL and one BEFCODEEL child row each, found by matching the child's REFPKEY to this row's
    ''' PKEY.
    ''' </summary>
    Public Class BV_WOFLDEFBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' The only column marked IsPKey; InitRow fills it with the row's RowIdentifier, so new
        ''' rows get a key without the caller setting one.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        ''' <summary>
        ''' Holds the PKEY of the owning K024 row; it starts as Nothing until the caller or the
        ''' framework sets it.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        ''' <summary>
        ''' Integer column with default 0; nothing in this table reads it.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

#Region "Constructor"
        ''' <summary>
        ''' Bare constructor used only by Clone; it adds the columns but builds no child tables and
        ''' no relations, so a clone has none of its own.
        ''' </summary>
        Protected Sub New()
            MyBase.New("BV_WOFLDEFBER")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Order matters: the child tables must exist before CreateRelation, because
        ''' MyBase.Column("ARTEL", "REFPKEY") looks the child column up by table name, and InitClass
        ''' runs last, after columns, children and relations are all in place.
        ''' </summary>
        Sub New(parentTable As K024View.K024Table)
            MyBase.New("BV_WOFLDEFBER", parentTable)
            AddColumns()
            CreateChildTables()
            ' Links this table's PKEY to each child's REFPKEY; the two calls differ only in the
            ' child name.
            CreateRelation("BV_WOFLDEFBER_ARTEL", Columns.Column("PKEY"), MyBase.Column("ARTEL", "REFPKEY"), True)
            CreateRelation("BV_WOFLDEFBER_BEFCODEEL", Columns.Column("PKEY"), MyBase.Column("BEFCODEEL", "REFPKEY"), True)
            InitClass()
        End Sub

        ''' <summary>
        ''' Hands a fresh instance from the bare constructor to InitClone, so the copy skips
        ''' CreateChildTables and CreateRelation.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BV_WOFLDEFBERTable())
        End Function
#End Region 'Constructor

        ''' <summary>
        ''' Column order is PKEY, REFPKEY, IDX; the Protected Sub New and the parent constructor
        ''' both call this before InitClass.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
        End Sub

        ''' <summary>
        ''' Each child table is built with Me as parent, which its constructor passes on to the base
        ''' ModelTable constructor under the names "ARTEL" and "BEFCODEEL". CreateRelation,
        ''' GetSafeChildTableProperties and the view's CreateColumns later look the children up by
        ''' those same names, so the names must stay in step everywhere. The local variable only
        ''' receives the new objects.
        ''' </summary>
        Protected Overridable Sub CreateChildTables()
            Dim dummy
            dummy = New ARTELTable(Me)
            dummy = New BEFCODEELTable(Me)
        End Sub

#Region "CreateView"
        ''' <summary>
        ''' A missing parent row gives a root view over this whole table. Otherwise the first
        ''' matching parent type wins, in the order K024 row view, K024 row, own row view, own row,
        ''' and each branch calls the view constructor made for that type. Any other type goes to
        ''' the base implementation. TryCast cannot return Nothing here because TypeOf has already
        ''' matched.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New BV_WOFLDEFBERView(Me)
            End If

            If TypeOf parentRow Is K024View.K024RowView Then
                Return New BV_WOFLDEFBERView(TryCast(parentRow, K024View.K024RowView), parentRelation)
            End If

            If TypeOf parentRow Is K024View.K024Table.K024Row Then
                Return New BV_WOFLDEFBERView(TryCast(parentRow, K024View.K024Table.K024Row), parentRelation)
            End If

            If TypeOf parentRow Is BV_WOFLDEFBERRowView Then
                Return New BV_WOFLDEFBERView(TryCast(parentRow, BV_WOFLDEFBERRowView), parentRelation)
            End If

            If TypeOf parentRow Is BV_WOFLDEFBERRow Then
                Return New BV_WOFLDEFBERView(TryCast(parentRow, BV_WOFLDEFBERRow), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region 'CreateView

        ''' <summary>
        ''' Sets the primary key to the framework's RowIdentifier and returns the same row, so
        ''' NewRow can wrap construction and key assignment in one expression.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' Creates and keys a typed row but does not call AddRow; callers add it to the table
        ''' themselves, as ARTEL_Row does for its child rows.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BV_WOFLDEFBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BV_WOFLDEFBERRow)
            End Get
        End Property

        ''' <summary>
        ''' This sub-table reports SubTableWeak, while both child tables report SubTableStrong.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.SubTableWeak
            End Get
        End Property

#Region "StronglyTypedRow"

        ''' <summary>
        ''' Typed row whose properties cast _container to BV_WOFLDEFBERTable to reach the column
        ''' fields; DirectCast throws InvalidCastException if the row belongs to a table of another
        ''' type.
        ''' </summary>
        Public Class BV_WOFLDEFBERRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As BV_WOFLDEFBERTable)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub

            ''' <summary>
            ''' Reads and writes the primary key column; ARTEL_Row and BEFCODEEL_Row use this value
            ''' as the lookup key into each child's REFPKEY index.
            ''' </summary>
            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERTable).PKEYColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERTable).REFPKEYColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, BV_WOFLDEFBERTable).IDXColumn)
                End Get

                Set
                    Me.[Set](Of Integer)(DirectCast(_container, BV_WOFLDEFBERTable).IDXColumn, Value)
                End Set
            End Property

#Region "ARTEL_CHILD_TABLE"
            ''' <summary>
            ''' Get-or-create: looks up the child rows whose REFPKEY equals this row's PKEY. If
            ''' there are none, it creates, fills and adds one, so even a read changes the ARTEL
            ''' table. Example: a row with PKEY "R1" and no ARTEL child creates a child with REFPKEY
            ''' "R1" and VALUEDB Nothing on the first read. The next read finds that child through
            ''' the index.
            ''' </summary>
            Public ReadOnly Property ARTEL_Row As ARTELTable.ARTELRow
                Get
                    Dim childRow As ARTELTable.ARTELRow
                    ' GetSafeChildTableProperties resolves the child table by the same name that
                    ' CreateChildTables registered.
                    Dim childTable = DirectCast(GetSafeChildTableProperties("ARTEL"), ARTELTable)
                    ' Requests an index over the single column REFPKEY and then selects its rows
                    ' for the one-element key array holding this row's PKEY.
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    ' When several child rows share this REFPKEY, only the first one returned by
                    ' the index is used and the rest are ignored.
                    If rows.Count <> 0 Then
                        childRow = DirectCast(rows(0), ARTELTable.ARTELRow)
                    Else
                        ' NewRow already set PKEY to the RowIdentifier through InitRow; the next
                        ' line overwrites it.
                        childRow = DirectCast(childTable.NewRow, ARTELTable.ARTELRow)
                        ' Guid format "N" gives 32 hexadecimal digits with no hyphens, for example
                        ' "3f2504e04f8941d39a0c0305e82c3301".
                        childRow.PKEY = Guid.NewGuid.ToString("N")
                        childRow.REFPKEY = PKEY
                        ' Adding the row here is what makes the next ARTEL_Row call find it
                        ' through the index instead of creating a second child.
                        childTable.AddRow(childRow)
                    End If
                    Return childRow
                End Get
            End Property

#Region "ARTEL_VALUEDB"
            ''' <summary>
            ''' Exposes the child's VALUEDB as if it were a column of this row; both the getter and
            ''' the setter go through ARTEL_Row, so either one creates the child row if it is
            ''' missing.
            ''' </summary>
            Public Property ARTEL() As String
                Get
                    Return ARTEL_Row.VALUEDB
                End Get

                Set
                    Dim ARTELRow As ARTELTable.ARTELRow = Me.ARTEL_Row
                    ' The write is skipped when CommonFunctions.Compare.String reports the stored
                    ' and new strings as equal; otherwise both VALUEDB and VALUE get the same
                    ' string. Example: setting ARTEL to "X" gives VALUEDB "X" and VALUE "X", so
                    ' ARTEL_DESC also returns "X".
                    If Not CommonFunctions.Compare.[String](ARTELRow.VALUEDB, Value) Then
                        ' only fill VALUES if value changed
                        ARTELRow.VALUEDB = Value

                        ARTELRow.VALUE = Value ' using value directly as value if there is no conversionTable specified
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE, which the ARTEL setter keeps equal to VALUEDB; reading it
            ''' also creates the child row when none exists.
            ''' </summary>
            Public ReadOnly Property ARTEL_DESC() As String
                Get
                    Return ARTEL_Row.VALUE
                End Get
            End Property
#End Region 'ARTEL_VALUEDB
#End Region 'ARTEL_CHILD_TABLE

#Region "BEFCODEEL_CHILD_TABLE"
            ''' <summary>
            ''' Same get-or-create lookup as ARTEL_Row, but against the BEFCODEEL table and its own
            ''' REFPKEY index; reading it adds a BEFCODEEL row when none matches this PKEY.
            ''' </summary>
            Public ReadOnly Property BEFCODEEL_Row As BEFCODEELTable.BEFCODEELRow
                Get
                    Dim childRow As BEFCODEELTable.BEFCODEELRow
                    Dim childTable = DirectCast(GetSafeChildTableProperties("BEFCODEEL"), BEFCODEELTable)
                    Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                    If rows.Count <> 0 Then
                        childRow = DirectCast(rows(0), BEFCODEELTable.BEFCODEELRow)
                    Else
                        childRow = DirectCast(childTable.NewRow, BEFCODEELTable.BEFCODEELRow)
                        ' Replaces the RowIdentifier key set by InitRow with a new 32-digit GUID
                        ' string without hyphens.
                        childRow.PKEY = Guid.NewGuid.ToString("N")
                        childRow.REFPKEY = PKEY
                        ' Added at once so that later reads find this row through the index rather
                        ' than creating another one.
                        childTable.AddRow(childRow)
                    End If
                    Return childRow
                End Get
            End Property

#Region "BEFCODEEL_VALUEDB"
            ''' <summary>
            ''' Mirrors ARTEL: the getter returns the child's VALUEDB, and the setter writes VALUEDB
            ''' and VALUE together only when Compare.String finds a difference.
            ''' </summary>
            Public Property BEFCODEEL() As String
                Get
                    Return BEFCODEEL_Row.VALUEDB
                End Get

                Set
                    Dim BEFCODEELRow As BEFCODEELTable.BEFCODEELRow = Me.BEFCODEEL_Row
                    If Not CommonFunctions.Compare.[String](BEFCODEELRow.VALUEDB, Value) Then
                        ' only fill VALUES if value changed
                        BEFCODEELRow.VALUEDB = Value

                        BEFCODEELRow.VALUE = Value ' using value directly as value if there is no conversionTable specified
                    End If
                End Set
            End Property

            ''' <summary>
            ''' Returns the child's VALUE, which the BEFCODEEL setter keeps equal to VALUEDB.
            ''' </summary>
            Public ReadOnly Property BEFCODEEL_DESC() As String
                Get
                    Return BEFCODEEL_Row.VALUE
                End Get
            End Property
#End Region 'BEFCODEEL_VALUEDB
#End Region 'BEFCODEEL_CHILD_TABLE
        End Class
#End Region 'StronglyTypedRow

    End Class

#Region "CHILD_TABLES"

    ''' <summary>
    ''' Child table holding one value set per sub-table row. REFPKEY points at the owning row's
    ''' PKEY, and the five VALUE columns are what the view turns into ARTEL_ columns.
    ''' </summary>
    Public Class ARTELTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        ''' <summary>
        ''' VALUE is the column read by ARTEL_DESC and by the view's ARTEL_VALUE column.
        ''' </summary>
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        ''' <summary>
        ''' VALUEDB is the column read and written by the sub-table row's ARTEL property.
        ''' </summary>
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#Region "Constructor"
        ''' <summary>
        ''' Bare constructor used only by Clone, so the copy has no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("ARTEL")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers under the name "ARTEL", which the parent's relation, the row lookup and the
        ''' view's _tables lookup all use. The relation itself is created by the parent table, not
        ''' here.
        ''' </summary>
        Sub New(parentTable As BV_WOFLDEFBERTable)
            MyBase.New("ARTEL", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New ARTELTable())
        End Function
#End Region 'Constructor

        ''' <summary>
        ''' The column order matches BEFCODEELTable, so both child tables keep the same layout.
        ''' </summary>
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

        ''' <summary>
        ''' Same keying rule as the parent table: the primary key starts as the RowIdentifier, and
        ''' ARTEL_Row later overwrites it with a GUID.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            ' Returns a keyed ARTELRow without adding it; ARTEL_Row calls AddRow itself.
            Return InitRow(New ARTELRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(ARTELRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.SubTableStrong
            End Get
        End Property

#Region "StronglyTypedRow"

        ''' <summary>
        ''' Typed accessors over ARTELTable's columns; each one casts _container to ARTELTable, so
        ''' the row must belong to an ARTELTable.
        ''' </summary>
        Public Class ARTELRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As ARTELTable)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).PKEYColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).REFPKEYColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, ARTELTable).IDXColumn)
                End Get

                Set
                    Me.[Set](Of Integer)(DirectCast(_container, ARTELTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).VALUEColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).VALUEFICColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).VALUEQMODEColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, ARTELTable).VALUEDBColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, ARTELTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class
#End Region 'StronglyTypedRow

    End Class 'ARTELTable

    ''' <summary>
    ''' Same layout and behaviour as ARTELTable under the name "BEFCODEEL". The row properties and
    ''' the view columns treat the two child tables the same way, so a column change to one usually
    ''' has to be made in the other as well.
    ''' </summary>
    Public Class BEFCODEELTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#Region "Constructor"
        Protected Sub New()
            MyBase.New("BEFCODEEL")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers under the name "BEFCODEEL"; the parent table creates the PKEY to REFPKEY
        ''' relation after this constructor returns.
        ''' </summary>
        Sub New(parentTable As BV_WOFLDEFBERTable)
            MyBase.New("BEFCODEEL", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New BEFCODEELTable())
        End Function
#End Region 'Constructor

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

        ''' <summary>
        ''' Keys each new row with its RowIdentifier; BEFCODEEL_Row then replaces that key with a
        ''' GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New BEFCODEELRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEFCODEELRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.SubTableStrong
            End Get
        End Property

#Region "StronglyTypedRow"

        ''' <summary>
        ''' Typed accessors over BEFCODEELTable's columns; the DirectCast of _container fails for
        ''' rows that are not in a BEFCODEELTable.
        ''' </summary>
        Public Class BEFCODEELRow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As BEFCODEELTable)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).PKEYColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).REFPKEYColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(DirectCast(_container, BEFCODEELTable).IDXColumn)
                End Get

                Set
                    Me.[Set](Of Integer)(DirectCast(_container, BEFCODEELTable).IDXColumn, Value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).VALUEColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).VALUEColumn, Value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).VALUEFICColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).VALUEFICColumn, Value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).VALUEQMODEColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).VALUEQMODEColumn, Value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).VALUEINFOCONDPARAMColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, BEFCODEELTable).VALUEDBColumn)
                End Get

                Set
                    Me.[Set](Of String)(DirectCast(_container, BEFCODEELTable).VALUEDBColumn, Value)
                End Set
            End Property

        End Class
#End Region 'StronglyTypedRow

    End Class 'BEFCODEELTable
#End Region 'CHILD_TABLES

#End Region 'StronglyTypedTable

#Region "StronglyTypedRowView"
    Partial Public Class BV_WOFLDEFBERRowView
        Inherits ObroFen.Data.ModelRowView

#Region "ARTEL_CHILD_TABLE"

#Region "ARTEL_VALUEDB"
        ''' <summary>
        ''' Shown as "ARTEL_DESC", the same name as the row's ARTEL_DESC property, because both read
        ''' the child's VALUE column; the value goes through the view column built in CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("ARTEL_DESC")>
        Public Property ARTEL_VALUE As String
            Get
                ' _container must be a BV_WOFLDEFBERView; its column property is Nothing until
                ' CreateColumns has run.
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEColumn, Value)
            End Set
        End Property
#End Region 'ARTEL_VALUEDB

#Region "ARTEL_VALUEFIC"
        ''' <summary>
        ''' Reads and writes the child's VALUEFIC through the view column of the same name.
        ''' </summary>
        <System.ComponentModel.DisplayName("ARTEL_VALUEFIC")>
        Public Property ARTEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEFICColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEFICColumn, Value)
            End Set
        End Property
#End Region 'ARTEL_VALUEFIC

#Region "ARTEL_VALUEQMODE"
        ''' <summary>
        ''' Reads and writes the child's VALUEQMODE through the matching view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ARTEL_VALUEQMODE")>
        Public Property ARTEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEQMODEColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEQMODEColumn, Value)
            End Set
        End Property
#End Region 'ARTEL_VALUEQMODE

#Region "ARTEL_VALUEINFOCONDPARAM"
        ''' <summary>
        ''' Reads and writes the child's VALUEINFOCONDPARAM through the matching view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ARTEL_VALUEINFOCONDPARAM")>
        Public Property ARTEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEINFOCONDPARAMColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
#End Region 'ARTEL_VALUEINFOCONDPARAM

#Region "ARTEL_VALUEDB"
        ''' <summary>
        ''' Shown as plain "ARTEL", matching the row property ARTEL, because both map to the child's
        ''' VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("ARTEL")>
        Public Property ARTEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEDBColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).ARTEL_VALUEDBColumn, Value)
            End Set
        End Property
#End Region 'ARTEL_VALUEDB
#End Region 'ARTEL_CHILD_TABLE

#Region "BEFCODEEL_CHILD_TABLE"

#Region "BEFCODEEL_VALUEDB"
        ''' <summary>
        ''' Shown as "BEFCODEEL_DESC", like the row property that reads the child's VALUE column.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEFCODEEL_DESC")>
        Public Property BEFCODEEL_VALUE As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEColumn, Value)
            End Set
        End Property
#End Region 'BEFCODEEL_VALUEDB

#Region "BEFCODEEL_VALUEFIC"
        ''' <summary>
        ''' Reads and writes the child's VALUEFIC through the BEFCODEEL view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEFCODEEL_VALUEFIC")>
        Public Property BEFCODEEL_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEFICColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEFICColumn, Value)
            End Set
        End Property
#End Region 'BEFCODEEL_VALUEFIC

#Region "BEFCODEEL_VALUEQMODE"
        ''' <summary>
        ''' Reads and writes the child's VALUEQMODE through the BEFCODEEL view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEFCODEEL_VALUEQMODE")>
        Public Property BEFCODEEL_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEQMODEColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEQMODEColumn, Value)
            End Set
        End Property
#End Region 'BEFCODEEL_VALUEQMODE

#Region "BEFCODEEL_VALUEINFOCONDPARAM"
        ''' <summary>
        ''' Reads and writes the child's VALUEINFOCONDPARAM through the BEFCODEEL view column.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEFCODEEL_VALUEINFOCONDPARAM")>
        Public Property BEFCODEEL_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEINFOCONDPARAMColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEINFOCONDPARAMColumn, Value)
            End Set
        End Property
#End Region 'BEFCODEEL_VALUEINFOCONDPARAM

#Region "BEFCODEEL_VALUEDB"
        ''' <summary>
        ''' Shown as "BEFCODEEL", like the row property that maps to the child's VALUEDB.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEFCODEEL")>
        Public Property BEFCODEEL_VALUEDB As String
            Get
                Return Me.[Get](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEDBColumn)
            End Get

            Set
                Me.[Set](Of String)(DirectCast(_container, BV_WOFLDEFBERView).BEFCODEEL_VALUEDBColumn, Value)
            End Set
        End Property
#End Region 'BEFCODEEL_VALUEDB
#End Region 'BEFCODEEL_CHILD_TABLE
    End Class
#End Region 'StronglyTypedRowView

#Region "FIELDS"
    ''' <summary>
    ''' The ten view columns are assigned only in CreateColumns and stay Nothing until it runs; the
    ''' public properties below expose them to the row view.
    ''' </summary>
    Protected _ARTEL_VALUEColumn As ModelColumn(Of String, String)
    Protected _ARTEL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ARTEL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _ARTEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ARTEL_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _BEFCODEEL_VALUEColumn As ModelColumn(Of String, String)
    Protected _BEFCODEEL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _BEFCODEEL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _BEFCODEEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _BEFCODEEL_VALUEDBColumn As ModelColumn(Of String, String)
#End Region 'FIELDS

#Region "Constructor"
    ''' <summary>
    ''' Root view over the whole table; every constructor uses the view name "K024_BV_WOFLDEFBER".
    ''' </summary>
    Public Sub New(mt As BV_WOFLDEFBERTable)
        MyBase.New("K024_BV_WOFLDEFBER", mt)
    End Sub

    ''' <summary>
    ''' The four constructors that take a parent row match the four typed branches of the table's
    ''' CreateView, one constructor per parent row type.
    ''' </summary>
    Public Sub New(parentRow As K024View.K024RowView, relation As ModelRelation)
        MyBase.New("K024_BV_WOFLDEFBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As K024View.K024Table.K024Row, relation As ModelRelation)
        MyBase.New("K024_BV_WOFLDEFBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_WOFLDEFBERRowView, relation As ModelRelation)
        MyBase.New("K024_BV_WOFLDEFBER", parentRow, relation)
    End Sub

    Public Sub New(parentRow As BV_WOFLDEFBERTable.BV_WOFLDEFBERRow, relation As ModelRelation)
        MyBase.New("K024_BV_WOFLDEFBER", parentRow, relation)
    End Sub
#End Region 'Constructor

    ''' <summary>
    ''' Needs both "ARTEL" and "BEFCODEEL" entries in _tables. A missing entry or one of the wrong
    ''' type breaks the DirectCast before any column is created. For each child it builds five view
    ''' columns in the order VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB, ARTEL first,
    ''' and names each one by the child name and the source column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim artelChildTable As ARTELTable = DirectCast(_tables.Value("ARTEL"), ARTELTable)
        Dim befcodeelChildTable As BEFCODEELTable = DirectCast(_tables.Value("BEFCODEEL"), BEFCODEELTable)

        ' Each view column is built from the matching child-table column and two Nothing
        ' arguments, then added to the view's Columns right away.
        _ARTEL_VALUEColumn = New ModelColumn(Of String, String)("ARTEL_VALUE", artelChildTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_ARTEL_VALUEColumn)

        _ARTEL_VALUEFICColumn = New ModelColumn(Of String, String)("ARTEL_VALUEFIC", artelChildTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_ARTEL_VALUEFICColumn)

        _ARTEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("ARTEL_VALUEQMODE", artelChildTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_ARTEL_VALUEQMODEColumn)

        _ARTEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ARTEL_VALUEINFOCONDPARAM", artelChildTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_ARTEL_VALUEINFOCONDPARAMColumn)

        _ARTEL_VALUEDBColumn = New ModelColumn(Of String, String)("ARTEL_VALUEDB", artelChildTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_ARTEL_VALUEDBColumn)

        ' The BEFCODEEL columns repeat the ARTEL pattern, each built from the matching column of
        ' the BEFCODEEL child table.
        _BEFCODEEL_VALUEColumn = New ModelColumn(Of String, String)("BEFCODEEL_VALUE", befcodeelChildTable.VALUEColumn, Nothing, Nothing)
        Columns.Add(_BEFCODEEL_VALUEColumn)

        _BEFCODEEL_VALUEFICColumn = New ModelColumn(Of String, String)("BEFCODEEL_VALUEFIC", befcodeelChildTable.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_BEFCODEEL_VALUEFICColumn)

        _BEFCODEEL_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEFCODEEL_VALUEQMODE", befcodeelChildTable.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_BEFCODEEL_VALUEQMODEColumn)

        _BEFCODEEL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEFCODEEL_VALUEINFOCONDPARAM", befcodeelChildTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_BEFCODEEL_VALUEINFOCONDPARAMColumn)

        _BEFCODEEL_VALUEDBColumn = New ModelColumn(Of String, String)("BEFCODEEL_VALUEDB", befcodeelChildTable.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_BEFCODEEL_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' The ten column properties return the fields set in CreateColumns, so they are Nothing if
    ''' read before it runs.
    ''' </summary>
    Public ReadOnly Property ARTEL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _ARTEL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property ARTEL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _ARTEL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property ARTEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _ARTEL_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property ARTEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _ARTEL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property ARTEL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _ARTEL_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property BEFCODEEL_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _BEFCODEEL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property BEFCODEEL_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _BEFCODEEL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property BEFCODEEL_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _BEFCODEEL_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property BEFCODEEL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _BEFCODEEL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property BEFCODEEL_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _BEFCODEEL_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps each inner table row in a typed row view; the DirectCast requires the inner row to be
    ''' a BV_WOFLDEFBERRow.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New BV_WOFLDEFBERRowView(Me, DirectCast(innerRow, BV_WOFLDEFBERTable.BV_WOFLDEFBERRow))
    End Function

    ''' <summary>
    ''' Tells the framework that rows of this view are BV_WOFLDEFBERRowView, the same type NewRow
    ''' creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(BV_WOFLDEFBERRowView)
        End Get
    End Property

End Class
End Namespace
