' Defines a typed data model for records keyed by PKEY. S021Table holds five data columns and
' creates five indexed child tables and two single-value user tables, linking each of them back
' through REFPKEY. S021Row gives typed access to its own fields and to those children. S021View
' wraps the table for display: it builds view columns with an S021_ prefix over the table columns
' and produces S021RowView objects that read and write through them. Children are found by looking
' up the parent's PKEY in an index on REFPKEY, and several getters add rows when nothing matches,
' so reading can change the data.
Option Strict On
Option Explicit On

Imports System.ComponentModel

Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.PO.S021

    ''' <summary>
    ''' View over the table registered under the name S021. The five column fields stay Nothing
    ''' until CreateColumns runs, and every S021RowView property depends on them.
    ''' </summary>
    Public Class S021View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "GeneratedCode"

#Region "Columns"

        ''' <summary>
        ''' View-level columns, each bound to the matching S021Table column. S021RowView reads and
        ''' writes through these rather than through the table columns directly.
        ''' </summary>
        Protected _S021_AGREEMENTDATEColumn As ModelColumn(Of Date, Date)
        Protected _S021_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _S021_PKEYColumn As ModelColumn(Of String, String)
        Protected _S021_VERPROB1ENTColumn As ModelColumn(Of Short, Short)
        Protected _S021_VERPROB2ENTColumn As ModelColumn(Of Short, Short)

        ''' <summary>
        ''' Looks up the S021 table in _tables, wraps each of its columns in a view column named
        ''' with the S021_ prefix, and adds each wrapper to the view's Columns. The view order is
        ''' AGREEMENTDATE, BEZEICHNUNG, PKEY, VERPROB1ENT, VERPROB2ENT. The table order puts PKEY
        ''' first, so code that addresses columns by position must use the matching collection.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The cast requires the entry stored under S021 to be an S021Table. A table of any
            ' other type there fails here with an InvalidCastException, before any column is
            ' created.
            Dim tbl As S021Table = CType(Me._tables.Value("S021"), S021Table)
            ' Each field is assigned before it is added, so the public property and the Columns
            ' collection hand out the same column object.
            Me._S021_AGREEMENTDATEColumn = New ModelColumn(Of Date, Date)("S021_AGREEMENTDATE", tbl.AGREEMENTDATEColumn)
            MyBase.Columns.Add(Me._S021_AGREEMENTDATEColumn)
            Me._S021_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("S021_BEZEICHNUNG", tbl.BEZEICHNUNGColumn)
            MyBase.Columns.Add(Me._S021_BEZEICHNUNGColumn)
            Me._S021_PKEYColumn = New ModelColumn(Of String, String)("S021_PKEY", tbl.PKEYColumn)
            MyBase.Columns.Add(Me._S021_PKEYColumn)
            Me._S021_VERPROB1ENTColumn = New ModelColumn(Of Short, Short)("S021_VERPROB1ENT", tbl.VERPROB1ENTColumn)
            MyBase.Columns.Add(Me._S021_VERPROB1ENTColumn)
            Me._S021_VERPROB2ENTColumn = New ModelColumn(Of Short, Short)("S021_VERPROB2ENT", tbl.VERPROB2ENTColumn)
            MyBase.Columns.Add(Me._S021_VERPROB2ENTColumn)
        End Sub

        ''' <summary>
        ''' Public accessors for the view columns. S021RowView casts each of these to the
        ''' single-type ModelColumn form that its Get and Set calls take.
        ''' </summary>
        Public ReadOnly Property S021_AGREEMENTDATEColumn As ModelColumn(Of Date, Date)
            Get
                Return Me._S021_AGREEMENTDATEColumn
            End Get
        End Property

        Public ReadOnly Property S021_BEZEICHNUNGColumn As ModelColumn(Of String, String)
            Get
                Return Me._S021_BEZEICHNUNGColumn
            End Get
        End Property

        Public ReadOnly Property S021_PKEYColumn As ModelColumn(Of String, String)
            Get
                Return Me._S021_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property S021_VERPROB1ENTColumn As ModelColumn(Of Short, Short)
            Get
                Return Me._S021_VERPROB1ENTColumn
            End Get
        End Property

        Public ReadOnly Property S021_VERPROB2ENTColumn As ModelColumn(Of Short, Short)
            Get
                Return Me._S021_VERPROB2ENTColumn
            End Get
        End Property

#End Region

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Builds a fresh S021Table on the document, which runs that table's full constructor with
        ''' child tables and relations, and then views it.
        ''' </summary>
        Public Sub New(ByVal document As S021Document)
            Me.New(New S021Table(document))
        End Sub

        ''' <summary>
        ''' Views an existing table under the name S021. Whether the table has child tables and
        ''' relations depends on which S021Table constructor produced it.
        ''' </summary>
        Public Sub New(ByVal mt As S021Table)
            MyBase.New("S021", mt)
        End Sub

        ''' <summary>
        ''' Child-view constructor: the view is tied to a parent row through the given relation.
        ''' This overload takes the view-side row wrapper; the next one takes the table row itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As S021RowView, ByVal relation As ModelRelation)
            MyBase.New("S021", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S021Table.S021Row, ByVal relation As ModelRelation)
            MyBase.New("S021", parentRow, relation)
        End Sub

#End Region

#Region "NewRow"

        ''' <summary>
        ''' Wraps each inner row in an S021RowView bound to this view. The cast means every inner
        ''' row reaching here must be an S021Row, so this view only works over S021Table rows.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New S021RowView(Me, CType(innerRow, S021Table.S021Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow produces; the two must be kept in step if either is
        ''' changed.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(S021RowView)
            End Get
        End Property

#End Region

#Region "Table"

        ''' <summary>
        ''' Table for S021 records. It holds the five data columns, owns the seven child tables, and
        ''' declares the PKEY-to-REFPKEY relations that the S021Row accessors rely on when they look
        ''' children up.
        ''' </summary>
        Public Class S021Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' The column objects are created per table instance by field initialisers, so they
            ''' exist before any constructor body calls AddColumns. PKEY is the only column flagged
            ''' as primary key.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
            Public ReadOnly AGREEMENTDATEColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("AGREEMENTDATE", Nothing)
            Public ReadOnly VERPROB1ENTColumn As ModelColumn(Of Short) = New ModelColumn(Of Short)("VERPROB1ENT", Nothing)
            Public ReadOnly VERPROB2ENTColumn As ModelColumn(Of Short) = New ModelColumn(Of Short)("VERPROB2ENT", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Bare constructor used by Clone. It adds the columns and runs InitClass, but builds
            ''' no child tables or relations and is given no document.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S021")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Full constructor, where the order matters. AddColumns must run first because
            ''' CreateRelation looks PKEY up by name in Columns. CreateChildTables must run before
            ''' the relations because each relation finds its child table and that table's REFPKEY
            ''' column by string.
            ''' </summary>
            Public Sub New(ByVal document As S021Document)
                MyBase.New("S021", document)
                Me.AddColumns()
                Me.CreateChildTables()
                ' Each relation pairs this table's PKEY with the REFPKEY of one child table. The
                ' row accessors use the same pairing, finding children through an index on REFPKEY
                ' keyed by the parent's PKEY.
                MyBase.CreateRelation("S021_S021ST03", MyBase.Columns.Column("PKEY"), MyBase.Column("S021ST03", "REFPKEY"), _
                                      True)
                MyBase.CreateRelation("S021_S021ST04", MyBase.Columns.Column("PKEY"), MyBase.Column("S021ST04", "REFPKEY"), _
                                      True)
                MyBase.CreateRelation("S021_S021ST05", MyBase.Columns.Column("PKEY"), MyBase.Column("S021ST05", "REFPKEY"), _
                                      True)
                MyBase.CreateRelation("S021_S021ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("S021ST01", "REFPKEY"), _
                                      True)
                MyBase.CreateRelation("S021_S021ST02", MyBase.Columns.Column("PKEY"), MyBase.Column("S021ST02", "REFPKEY"), _
                                      True)
                ' The two user tables are related the same way as the indexed children, although
                ' S021Row only ever reads the first matching row from each.
                MyBase.CreateRelation("S021_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), _
                                      MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
                MyBase.CreateRelation("S021_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), _
                                      MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
                ' InitClass runs last in both constructors, after the columns are added and, here,
                ' after the children and relations are in place.
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Hands a bare instance, with columns only, to InitClone; what else the clone receives
            ''' is left to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New S021Table)
            End Function

#End Region

#Region "Add Columns"

            ''' <summary>
            ''' Adds the columns in the order PKEY, BEZEICHNUNG, AGREEMENTDATE, VERPROB1ENT,
            ''' VERPROB2ENT. Both constructors call it exactly once.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.BEZEICHNUNGColumn)
                MyBase.Columns.Add(Me.AGREEMENTDATEColumn)
                MyBase.Columns.Add(Me.VERPROB1ENTColumn)
                MyBase.Columns.Add(Me.VERPROB2ENTColumn)
            End Sub

#End Region

#Region "Create Child Tables"

            ''' <summary>
            ''' Creates the five indexed child tables and the two user tables, passing this table as
            ''' the parent of each. The locals are never read again, so any link from this table to
            ''' its children comes from their own constructors. The full constructor then names all
            ''' seven tables by string, so an override must still provide every one of them.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim s021ST03Tbl As New S021ST03View.S021ST03Table(Me)
                Dim s021ST04Tbl As New S021ST04View.S021ST04Table(Me)
                Dim s021ST05Tbl As New S021ST05View.S021ST05Table(Me)
                Dim s021ST01Tbl As New S021ST01View.S021ST01Table(Me)
                Dim s021ST02Tbl As New S021ST02View.S021ST02Table(Me)
                Dim userDatZuIdBerTbl As New S021View.USERDATZUIDBERTable(Me)
                Dim userDatAenIdBerTbl As New S021View.USERDATAENIDBERTable(Me)
            End Sub

#End Region

#Region "CreateView"

            ''' <summary>
            ''' Ignores parentRelation and parentRow and builds a view over this table through the
            ''' table-only S021View constructor.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, _
                                                 ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                Return New S021View(Me)
            End Function

#End Region

#Region "Add Row"

            ''' <summary>
            ''' Gives each new S021 row the table's initialPrimaryKeyValue as its key. The two user
            ''' tables use each row's RowIdentifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = Me.initialPrimaryKeyValue
                Return result
            End Function

            ''' <summary>
            ''' Always builds an S021Row, so the casts in S021View.NewRow hold for rows made here.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New S021Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(S021Row)
                End Get
            End Property

            ''' <summary>
            ''' Returns Nothing, which for an enumeration means its default member value. Both user
            ''' tables report UserTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return Nothing
                End Get
            End Property
#End Region

#Region "Table Row"

            ''' <summary>
            ''' Typed row of S021Table. Every property casts _container to S021Table to reach its
            ''' column, so the row must belong to an S021Table or each access fails with an
            ''' InvalidCastException.
            ''' </summary>
            Public Class S021Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As S021Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is also the lookup key for every child and user row. Children copy it into
                ''' REFPKEY when they are created, so changing it afterwards leaves existing
                ''' children unreachable through the accessors below.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, S021Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, S021Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property BEZEICHNUNG As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, S021Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, S021Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property AGREEMENTDATE As Date
                    Get
                        Return MyBase.Get(CType(MyBase._container, S021Table).AGREEMENTDATEColumn)
                    End Get
                    Set(ByVal value As Date)
                        MyBase.Set(CType(MyBase._container, S021Table).AGREEMENTDATEColumn, value)
                    End Set
                End Property

                Public Property VERPROB1ENT As Short
                    Get
                        Return MyBase.Get(CType(MyBase._container, S021Table).VERPROB1ENTColumn)
                    End Get
                    Set(ByVal value As Short)
                        MyBase.Set(CType(MyBase._container, S021Table).VERPROB1ENTColumn, value)
                    End Set
                End Property

                Public Property VERPROB2ENT As Short
                    Get
                        Return MyBase.Get(CType(MyBase._container, S021Table).VERPROB2ENTColumn)
                    End Get
                    Set(ByVal value As Short)
                        MyBase.Set(CType(MyBase._container, S021Table).VERPROB2ENTColumn, value)
                    End Set
                End Property

#Region "ChildTables"

#Region "S021ST03"

                ''' <summary>
                ''' Default indexed property: row(i) or row(i, True) on an S021Row returns its i-th
                ''' S021ST03 child. The position is the order of the index's row collection for this
                ''' PKEY, not the IDX value stored in the child.
                ''' </summary>
                Default Overloads ReadOnly Property S021ST03_Row(ByVal rowIndex As Integer, _
                                                                 Optional ByVal ensureRow As Boolean = False) As _
                                                                    S021ST03View.S021ST03Table.S021ST03Row
                    Get
                        ' Fetches the child table by name. The cast requires the entry under
                        ' S021ST03 to be an S021ST03Table.
                        Dim tbl As S021ST03View.S021ST03Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST03"), S021ST03View.S021ST03Table)

                        ' rows holds the children whose REFPKEY equals this row's PKEY. Its Count
                        ' decides whether the property returns an existing row, creates rows or
                        ' gives up.
                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021ST03View.S021ST03Table.S021ST03Row
                        ' A negative rowIndex also passes this test and reaches the indexer
                        ' unchanged.
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), S021ST03View.S021ST03Table.S021ST03Row)
                        Else
                            ' With ensureRow set, rows are appended until the collection reaches
                            ' past rowIndex. For example, with no children and rowIndex 2 there
                            ' are three passes setting IDX to 0, 1 and 2, and the property returns
                            ' the last row created, the one with IDX 2.
                            If ensureRow Then
                                Do
                                    result = CType(tbl.NewRow, S021ST03View.S021ST03Table.S021ST03Row)
                                    ' A new GUID in N format (32 hex digits, no hyphens) replaces
                                    ' the key that NewRow gave the row, and REFPKEY ties the row
                                    ' to this parent so the index can find it.
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    ' IDX takes the count before this row is added, so appended
                                    ' rows continue numbering after the existing ones. The exit
                                    ' test reads rows again on each pass, so the loop relies on
                                    ' AddRow making each new child appear in this same collection.
                                    result.IDX = rows.Count
                                    tbl.AddRow(result)
                                Loop Until (rows.Count > rowIndex)
                            Else
                                ' Without ensureRow, an index past the end yields Nothing rather
                                ' than an error, so callers must check the result.
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' All S021ST03 children of this row, in index order and typed for direct use.
                ''' Unlike the indexed property, this never creates rows.
                ''' </summary>
                Public ReadOnly Property S021ST03_Rows() As IEnumerable(Of S021ST03View.S021ST03Table.S021ST03Row)
                    Get
                        Dim tbl As S021ST03View.S021ST03Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST03"), S021ST03View.S021ST03Table)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of S021ST03View.S021ST03Table.S021ST03Row)()
                    End Get
                End Property

#End Region

#Region "S021ST04"

                ''' <summary>
                ''' Same lookup-and-create logic as S021ST03_Row, against S021ST04. Only the
                ''' S021ST03 property is the default, so this one must be called by name.
                ''' </summary>
                Public ReadOnly Property S021ST04_Row(ByVal rowIndex As Integer, _
                                                      Optional ByVal ensureRow As Boolean = False) As _
                                                         S021ST04View.S021ST04Table.S021ST04Row
                    Get
                        Dim tbl As S021ST04View.S021ST04Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST04"), S021ST04View.S021ST04Table)

                        ' Looked up by this row's PKEY on the child's REFPKEY index, as for
                        ' S021ST03.
                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021ST04View.S021ST04Table.S021ST04Row
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), S021ST04View.S021ST04Table.S021ST04Row)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(tbl.NewRow, S021ST04View.S021ST04Table.S021ST04Row)
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    ' IDX continues from the existing count, as in S021ST03_Row.
                                    result.IDX = rows.Count
                                    tbl.AddRow(result)
                                Loop Until (rows.Count > rowIndex)
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of the S021ST04 children; no rows are created.
                ''' </summary>
                Public ReadOnly Property S021ST04_Rows() As IEnumerable(Of S021ST04View.S021ST04Table.S021ST04Row)
                    Get
                        Dim tbl As S021ST04View.S021ST04Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST04"), S021ST04View.S021ST04Table)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of S021ST04View.S021ST04Table.S021ST04Row)()
                    End Get
                End Property

#End Region

#Region "S021ST05"

                ''' <summary>
                ''' Same lookup-and-create logic against S021ST05, called by name. With ensureRow
                ''' False and rowIndex past the end, it returns Nothing.
                ''' </summary>
                Public ReadOnly Property S021ST05_Row(ByVal rowIndex As Integer, _
                                                      Optional ByVal ensureRow As Boolean = False) As _
                                                         S021ST05View.S021ST05Table.S021ST05Row
                    Get
                        Dim tbl As S021ST05View.S021ST05Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST05"), S021ST05View.S021ST05Table)

                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021ST05View.S021ST05Table.S021ST05Row
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), S021ST05View.S021ST05Table.S021ST05Row)
                        Else
                            If ensureRow Then
                                Do
                                    ' The new row gets a fresh GUID key and this parent's PKEY
                                    ' before it is added.
                                    result = CType(tbl.NewRow, S021ST05View.S021ST05Table.S021ST05Row)
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = rows.Count
                                    tbl.AddRow(result)
                                Loop Until (rows.Count > rowIndex)
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of the S021ST05 children; no rows are created.
                ''' </summary>
                Public ReadOnly Property S021ST05_Rows() As IEnumerable(Of S021ST05View.S021ST05Table.S021ST05Row)
                    Get
                        Dim tbl As S021ST05View.S021ST05Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST05"), S021ST05View.S021ST05Table)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of S021ST05View.S021ST05Table.S021ST05Row)()
                    End Get
                End Property

#End Region

#Region "S021ST01"

                ''' <summary>
                ''' Same lookup-and-create logic against S021ST01. For example, with one existing
                ''' child and rowIndex 1, one pass adds a row with IDX 1 and returns it.
                ''' </summary>
                Public ReadOnly Property S021ST01_Row(ByVal rowIndex As Integer, _
                                                      Optional ByVal ensureRow As Boolean = False) As _
                                                         S021ST01View.S021ST01Table.S021ST01Row
                    Get
                        Dim tbl As S021ST01View.S021ST01Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST01"), S021ST01View.S021ST01Table)

                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021ST01View.S021ST01Table.S021ST01Row
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), S021ST01View.S021ST01Table.S021ST01Row)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(tbl.NewRow, S021ST01View.S021ST01Table.S021ST01Row)
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = rows.Count
                                    ' Each added row must show up in rows for the loop to end.
                                    tbl.AddRow(result)
                                Loop Until (rows.Count > rowIndex)
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of the S021ST01 children; no rows are created.
                ''' </summary>
                Public ReadOnly Property S021ST01_Rows() As IEnumerable(Of S021ST01View.S021ST01Table.S021ST01Row)
                    Get
                        Dim tbl As S021ST01View.S021ST01Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST01"), S021ST01View.S021ST01Table)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of S021ST01View.S021ST01Table.S021ST01Row)()
                    End Get
                End Property

#End Region

#Region "S021ST02"

                ''' <summary>
                ''' Same lookup-and-create logic against S021ST02. If rowIndex is inside the
                ''' collection, the existing row is returned and ensureRow has no effect.
                ''' </summary>
                Public ReadOnly Property S021ST02_Row(ByVal rowIndex As Integer, _
                                                      Optional ByVal ensureRow As Boolean = False) As _
                                                         S021ST02View.S021ST02Table.S021ST02Row
                    Get
                        Dim tbl As S021ST02View.S021ST02Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST02"), S021ST02View.S021ST02Table)

                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021ST02View.S021ST02Table.S021ST02Row
                        If rows.Count > rowIndex Then
                            result = CType(rows(rowIndex), S021ST02View.S021ST02Table.S021ST02Row)
                        Else
                            If ensureRow Then
                                Do
                                    result = CType(tbl.NewRow, S021ST02View.S021ST02Table.S021ST02Row)
                                    result.PKEY = System.Guid.NewGuid.ToString("N")
                                    result.REFPKEY = Me.PKEY
                                    result.IDX = rows.Count
                                    ' Each added row must show up in rows for the loop to end.
                                    tbl.AddRow(result)
                                Loop Until (rows.Count > rowIndex)
                            Else
                                result = Nothing
                            End If
                        End If
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Read-only enumeration of the S021ST02 children; no rows are created.
                ''' </summary>
                Public ReadOnly Property S021ST02_Rows() As IEnumerable(Of S021ST02View.S021ST02Table.S021ST02Row)
                    Get
                        Dim tbl As S021ST02View.S021ST02Table = _
                                CType(Me.GetSafeChildTableProperties("S021ST02"), S021ST02View.S021ST02Table)
                        Return tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of S021ST02View.S021ST02Table.S021ST02Row)()
                    End Get
                End Property

#End Region

#End Region

#Region "ReferencedTables"

#Region "USERDATZUIDBER"

                ''' <summary>
                ''' Returns the single user-data row linked to this S021 row, creating and adding
                ''' one on first access when the index has none. Because this getter writes, even
                ''' reading Author or Author_DESC adds a USERDATZUIDBER row for a parent that had
                ''' none.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As S021View.USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim tbl As S021View.USERDATZUIDBERTable = _
                                CType(Me.GetSafeChildTableProperties("USERDATZUIDBER"), S021View.USERDATZUIDBERTable)

                        ' Looked up by this row's PKEY, so a row created before PKEY changed is
                        ' not found and a second row is made.
                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021View.USERDATZUIDBERTable.USERDATZUIDBERRow
                        ' Only zero matches leads to creation. With two or more matches, only the
                        ' first is used and the rest are ignored.
                        If rows.Count = 0 Then
                            result = CType(tbl.NewRow, S021View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                            ' The GUID overwrites the RowIdentifier key set by InitRow. IDX is not
                            ' set here, so it keeps whatever NewRow gave it.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tbl.AddRow(result)
                        Else
                            result = CType(rows(0), S021View.USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB of the linked user row. The setter writes VALUEDB and VALUE
                ''' together, but only when Compare.String reports a difference from the stored
                ''' VALUEDB. Setting an equal value therefore leaves VALUE untouched even if VALUE
                ''' was changed elsewhere.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates USERDATZUIDBER_Row once, so the comparison and both
                        ' writes act on the same row, and at most one row is created for this
                        ' call.
                        With Me.USERDATZUIDBER_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, (value))) Then
                                .VALUEDB = (value)
                                .VALUE = (value)
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE rather than VALUEDB. The two match after a change made through
                ''' Author, but can differ if either column is written directly.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return Me.USERDATZUIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#Region "USERDATAENIDBER"

                ''' <summary>
                ''' Same get-or-create logic as USERDATZUIDBER_Row, against USERDATAENIDBER. Reading
                ''' LastModifiedBy on a parent with no row adds one.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As S021View.USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim tbl As S021View.USERDATAENIDBERTable = _
                                CType(Me.GetSafeChildTableProperties("USERDATAENIDBER"), S021View.USERDATAENIDBERTable)

                        Dim rows As ModelRowCollection = _
                                tbl.IndexContainer.GetIndex(tbl.REFPKEYColumn).Rows(Me.PKEY)
                        Dim result As S021View.USERDATAENIDBERTable.USERDATAENIDBERRow
                        ' Only zero matches creates a row; otherwise the first match is returned.
                        If rows.Count = 0 Then
                            result = CType(tbl.NewRow, S021View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                            ' The GUID replaces the RowIdentifier key from InitRow; IDX is left
                            ' unset.
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tbl.AddRow(result)
                        Else
                            result = CType(rows(0), S021View.USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If

                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' Reads VALUEDB. The setter writes VALUEDB and VALUE only when Compare.String
                ''' reports a difference from the current VALUEDB.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With fetches the row once, so the comparison and both writes target the
                        ' same row.
                        With Me.USERDATAENIDBER_Row
                            If Not (ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB, (value))) Then
                                .VALUEDB = (value)
                                .VALUE = (value)
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which matches LastModifiedBy only after a change made through
                ''' that setter.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return Me.USERDATAENIDBER_Row.VALUE
                    End Get
                End Property

#End Region

#End Region

            End Class

#End Region

        End Class

#Region "Child Table USERDATZUIDBER"

        ''' <summary>
        ''' User table holding values linked to S021 rows through REFPKEY. It has the same structure
        ''' as USERDATAENIDBERTable, and S021Row reads only one row per parent from it.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' Thirteen columns: PKEY is the primary key, REFPKEY holds the owning S021 row's PKEY,
            ''' and S021Row reaches the rest only through VALUE and VALUEDB.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Bare constructor used by Clone. Both constructors here only add columns and run
            ''' InitClass, because this table creates no children or relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from S021Table.CreateChildTables, which passes that table as the parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As S021Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Hands a bare instance to InitClone, as S021Table does.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable)
            End Function

#End Region

#Region "Add Columns"

            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.IDColumn)
                MyBase.Columns.Add(Me.IDFICColumn)
                MyBase.Columns.Add(Me.IDQMODEColumn)
                MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.IDDBColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

#End Region

#Region "Add Row"

            ''' <summary>
            ''' Keys each new row by its RowIdentifier. USERDATZUIDBER_Row then replaces that key
            ''' with a GUID before adding the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Always builds a USERDATZUIDBERRow, which keeps the cast in USERDATZUIDBER_Row valid.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a user table, unlike S021Table.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.UserTable
                End Get
            End Property

#End Region

#Region "Table Row"

            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable. Each property casts _container to that table, so
            ''' the row must belong to it.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent's PKEY for USERDATZUIDBER_Row to find this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is declared, but S021Row never sets it for this table.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs Author_DESC and is written together with VALUEDB by the Author setter.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs Author and is the value the Author setter compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

#Region "Child Table USERDATAENIDBER"

        ''' <summary>
        ''' Same layout and behaviour as USERDATZUIDBERTable; it backs LastModifiedBy and
        ''' LastModifiedBy_DESC instead of Author.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

            ''' <summary>
            ''' Same thirteen columns; REFPKEY holds the owning S021 row's PKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", Nothing)
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region "Constructors"

            ''' <summary>
            ''' Bare constructor used by Clone; it adds columns and runs InitClass only.
            ''' </summary>
            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Called from S021Table.CreateChildTables, which passes that table as the parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As S021Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable)
            End Function

#End Region

#Region "Add Columns"

            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.IDColumn)
                MyBase.Columns.Add(Me.IDFICColumn)
                MyBase.Columns.Add(Me.IDQMODEColumn)
                MyBase.Columns.Add(Me.IDINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.IDDBColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

#End Region

#Region "Add Row"

            ''' <summary>
            ''' Keys each new row by its RowIdentifier, which USERDATAENIDBER_Row overwrites with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reported as a user table, like USERDATZUIDBERTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.UserTable
                End Get
            End Property

#End Region

#Region "Table Row"

            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable. Each property casts _container to that table.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Must equal the parent's PKEY for USERDATAENIDBER_Row to find this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs LastModifiedBy_DESC.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Backs LastModifiedBy and is compared against by its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(CType(MyBase._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(CType(MyBase._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

        Partial Public Class S021RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property fetches the view column through _container cast to S021View, then
            ''' narrows it to the single-type ModelColumn that Get and Set take. The row view must
            ''' belong to an S021View whose CreateColumns has run, or the column passed on is
            ''' Nothing. DisplayName shows the table column name without the S021_ prefix.
            ''' </summary>
            <DisplayName("AGREEMENTDATE")> _
            Public Property S021_AGREEMENTDATE As Date
                Get
                    Return Me.Get(CType(CType(Me._container, S021View).S021_AGREEMENTDATEColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(Me._container, S021View).S021_AGREEMENTDATEColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes through the S021_BEZEICHNUNG view column, bound to the table's
            ''' BEZEICHNUNG column.
            ''' </summary>
            <DisplayName("BEZEICHNUNG")> _
            Public Property S021_BEZEICHNUNG As String
                Get
                    Return Me.Get(CType(CType(Me._container, S021View).S021_BEZEICHNUNGColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(Me._container, S021View).S021_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Goes through the view column bound to the table's PKEY, the key that S021Row uses
            ''' for all child lookups.
            ''' </summary>
            <DisplayName("PKEY")> _
            Public Property S021_PKEY As String
                Get
                    Return Me.Get(CType(CType(Me._container, S021View).S021_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(Me._container, S021View).S021_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Uses the S021_VERPROB1ENT view column, narrowed to ModelColumn of Short.
            ''' </summary>
            <DisplayName("VERPROB1ENT")> _
            Public Property S021_VERPROB1ENT As Short
                Get
                    Return Me.Get(CType(CType(Me._container, S021View).S021_VERPROB1ENTColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal value As Short)
                    Me.Set(CType(CType(Me._container, S021View).S021_VERPROB1ENTColumn, ModelColumn(Of Short)), value)
                End Set
            End Property

            ''' <summary>
            ''' Uses the S021_VERPROB2ENT view column, narrowed to ModelColumn of Short.
            ''' </summary>
            <DisplayName("VERPROB2ENT")> _
            Public Property S021_VERPROB2ENT As Short
                Get
                    Return Me.Get(CType(CType(Me._container, S021View).S021_VERPROB2ENTColumn, ModelColumn(Of Short)))
                End Get
                Set(ByVal value As Short)
                    Me.Set(CType(CType(Me._container, S021View).S021_VERPROB2ENTColumn, ModelColumn(Of Short)), value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
