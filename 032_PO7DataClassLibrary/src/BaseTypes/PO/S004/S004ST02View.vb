' Flattens a one-to-one FEGRUID field table into S004ST02 sub-table rows and exposes its five
' string values as view columns. S004ST02Table holds the sub-table rows; when built with an S004
' parent it also creates a FEGRUIDTable child and links its own PKEY to the child's REFPKEY. Each
' S004ST02Row finds its FEGRUID row through an index on REFPKEY and creates one on first access,
' so reading can add rows. The view's CreateColumns binds each view column to a FEGRUID source
' column. NewRow wraps inner rows in S004ST02RowView, whose properties read and write those view
' columns.
Imports System.Xml.Serialization
Imports PatConstants
Imports ObroFen
Imports ObroFen.Data.CalcSupport
Imports ObroFen.Data.Filters
Imports ObroFen.Log
Imports Stringhlp

Namespace BaseTypes.PO.S004

    Partial Public Class S004ST02View
        Inherits Data.Specialized.ModelView

#Region "Columnmember creation"

        ''' <summary>
        ''' These fields are assigned only in CreateColumns, so the matching public ...Column
        ''' properties return Nothing until it has run.
        ''' </summary>
        Protected _FEGRUID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRUID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Builds a view over the whole table with no parent filter; CreateView picks this overload
        ''' when parentRow is Nothing.
        ''' </summary>
        Public Sub New(mt As S004ST02Table)
            MyBase.New("S004_S004ST02", mt)
        End Sub

        ''' <summary>
        ''' The four parent-scoped overloads all pass the same view name, "S004_S004ST02". They
        ''' differ only in the parent they accept: a row view or a raw row of S004, or of S004ST02
        ''' itself. This matches the type dispatch in S004ST02Table.CreateView.
        ''' </summary>
        Public Sub New(parentRow As S004View.S004RowView,
                       relation As Data.ModelRelation)
            MyBase.New("S004_S004ST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S004View.S004Table.S004Row,
                       relation As Data.ModelRelation)
            MyBase.New("S004_S004ST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S004ST02RowView,
                       relation As Data.ModelRelation)
            MyBase.New("S004_S004ST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As S004ST02Table.S004ST02Row,
                       relation As Data.ModelRelation)
            MyBase.New("S004_S004ST02", parentRow, relation)
        End Sub

#End Region

#Region "Column initialization"

        ''' <summary>
        ''' Each view column is named "FEGRUID_" plus its source column's name and is paired with
        ''' that column of the table registered as "FEGRUID". DirectCast throws InvalidCastException
        ''' if that table is not a FEGRUIDTable. The order of Columns.Add calls fixes the view's
        ''' column order.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim srctbl003 As FEGRUIDTable = DirectCast(Tables("FEGRUID"), FEGRUIDTable)

            ' Example: view column "FEGRUID_VALUEDB" is bound to srctbl003.VALUEDBColumn, which
            ' the row view shows under the display name "FEGRUID".
            _FEGRUID_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("FEGRUID_VALUE", srctbl003.VALUEColumn)
            Columns.Add(_FEGRUID_VALUEColumn)
            _FEGRUID_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("FEGRUID_VALUEFIC", srctbl003.VALUEFICColumn)
            Columns.Add(_FEGRUID_VALUEFICColumn)
            _FEGRUID_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("FEGRUID_VALUEQMODE", srctbl003.VALUEQMODEColumn)
            Columns.Add(_FEGRUID_VALUEQMODEColumn)
            _FEGRUID_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("FEGRUID_VALUEINFOCONDPARAM", srctbl003.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FEGRUID_VALUEINFOCONDPARAMColumn)
            _FEGRUID_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("FEGRUID_VALUEDB", srctbl003.VALUEDBColumn)
            Columns.Add(_FEGRUID_VALUEDBColumn)

        End Sub

#End Region

#Region "Column properties"

        Public ReadOnly Property FEGRUID_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRUID_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRUID_VALUEDBColumn
            End Get
        End Property

#End Region

#Region "NewRow"

        ''' <summary>
        ''' The inner row must be an S004ST02Row, otherwise DirectCast throws InvalidCastException.
        ''' RowType below reports the wrapper type produced here.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New S004ST02RowView(Me, DirectCast(innerRow, S004ST02Table.S004ST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(S004ST02RowView)
            End Get
        End Property

#End Region

#Region "Tables"

        ''' <summary>
        ''' Sub-table whose rows each own at most one FEGRUID field row in practice, because
        ''' FEGRUID_Row only ever uses the first match.
        ''' </summary>
        Public Class S004ST02Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' PKEY is the primary key; InitRow fills it with the row's RowIdentifier. FEGRUID rows
            ''' point back to it through their REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
            Public ReadOnly USERDATAENIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")

            ''' <summary>
            ''' This constructor is used by Clone. It adds the columns and calls InitClass, but it
            ''' does not create the FEGRUID child table or the relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("S004ST02")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The order matters here. AddColumns must run before CreateRelation resolves
            ''' Columns.Column("PKEY"). CreateChildTables must run before Column("FEGRUID",
            ''' "REFPKEY") can find the child table's column.
            ''' </summary>
            Public Sub New(parentTable As S004View.S004Table)
                MyBase.New("S004ST02", parentTable)
                AddColumns()
                CreateChildTables()
                CreateRelation("S004ST02_FEGRUID", Columns.Column("PKEY"), Column("FEGRUID", "REFPKEY"), True)
                InitClass()
            End Sub

            ''' <summary>
            ''' Hands a fresh table from the protected parameterless constructor to InitClone, so
            ''' the clone starts without child tables of its own.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New S004ST02Table())
            End Function

            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' The child table receives this table as its parent. It is later found by the name
            ''' "FEGRUID" through Column("FEGRUID", ...) and GetSafeChildTableProperties("FEGRUID").
            ''' Because the method is Overridable, a derived table can attach further children.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim childTable As New FEGRUIDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor from the runtime type of parentRow. Nothing gives a
            ''' whole-table view, and any other row type falls through to the base implementation.
            ''' Example: a raw S004View.S004Table.S004Row parent takes the third branch and yields a
            ''' view scoped through parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                Dim view As Data.ModelView
                If parentRow Is Nothing Then
                    view = New S004ST02View(Me)
                ElseIf TypeOf parentRow Is S004View.S004RowView Then
                    view = New S004ST02View(DirectCast(parentRow, S004View.S004RowView), parentRelation)
                ElseIf TypeOf parentRow Is S004View.S004Table.S004Row Then
                    view = New S004ST02View(DirectCast(parentRow, S004View.S004Table.S004Row), parentRelation)
                ElseIf TypeOf parentRow Is S004ST02RowView Then
                    view = New S004ST02View(DirectCast(parentRow, S004ST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is S004ST02Row Then
                    view = New S004ST02View(DirectCast(parentRow, S004ST02Row), parentRelation)
                Else
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            ''' <summary>
            ''' Gives every new row a primary key before it is added: the key is the row's
            ''' RowIdentifier. FEGRUID_Row later overwrites the child row's PKEY with a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New S004ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(S004ST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as a sub-table; FEGRUIDTable reports FieldTable instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to S004ST02Table to reach its column. A row held by
            ''' any other kind of container would therefore throw InvalidCastException.
            ''' </summary>
            Public Class S004ST02Row
                Inherits Data.ModelRow

                Public Sub New(table As S004ST02Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, S004ST02Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, S004ST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, S004ST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, S004ST02Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, S004ST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, S004ST02Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, S004ST02Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, S004ST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, S004ST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, S004ST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, S004ST02Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, S004ST02Table).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Looks up the REFPKEY index of the FEGRUID table for this row's PKEY and returns
                ''' the first hit. With no hit, it creates a row, keys it with a new GUID in "N"
                ''' format (32 hex digits, no hyphens), sets its REFPKEY to this PKEY and adds it.
                ''' This means a plain read can add a row. Example: PKEY "abc" with no child creates
                ''' a row with REFPKEY "abc", and the next call finds that row through the index. If
                ''' several rows share the REFPKEY, the ones after the first are ignored.
                ''' </summary>
                Public ReadOnly Property FEGRUID_Row As FEGRUIDTable.FEGRUIDRow
                    Get
                        Dim row As FEGRUIDTable.FEGRUIDRow
                        Dim childTable As FEGRUIDTable = DirectCast(GetSafeChildTableProperties("FEGRUID"), FEGRUIDTable)
                        ' The index is keyed on REFPKEY alone, so the lookup key array holds
                        ' exactly one value: this row's PKEY.
                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), FEGRUIDTable.FEGRUIDRow)
                        Else
                            row = DirectCast(childTable.NewRow(), FEGRUIDTable.FEGRUIDRow)
                            ' Replaces the RowIdentifier-based key that NewRow's InitRow assigned.
                            row.PKEY = Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child row's VALUEDB. The setter writes only when
                ''' Compare.String reports a difference, and then sets VALUEDB and VALUE to the same
                ''' value. Example: with VALUEDB "X", setting "Y" makes both "Y", while setting "X"
                ''' writes nothing. Both directions go through FEGRUID_Row, so the child row is
                ''' created if it is missing.
                ''' </summary>
                Public Property FEGRUID As String
                    Get
                        Return FEGRUID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With FEGRUID_Row
                            If Not Common.CommonFunctions.Compare.[String](.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE, which the FEGRUID setter keeps equal to VALUEDB. The two differ
                ''' only if VALUE is written some other way.
                ''' </summary>
                Public ReadOnly Property FEGRUID_DESC As String
                    Get
                        Return FEGRUID_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Field table holding the stored value (VALUEDB) and its companion strings for a parent
        ''' S004ST02 row, linked back through REFPKEY.
        ''' </summary>
        Public Class FEGRUIDTable
            Inherits Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY")
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX")
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE")
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC")
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE")
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Used by Clone; it adds the columns and calls InitClass, and this table creates no
            ''' child tables in either constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRUID")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As S004ST02Table)
                MyBase.New("FEGRUID", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New FEGRUIDTable())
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

            ''' <summary>
            ''' Same rule as the sub-table: a new row's primary key starts as its RowIdentifier.
            ''' FEGRUID_Row then replaces that key with a GUID for rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New FEGRUIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRUIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' FieldTable distinguishes this value-holding child from the SubTable kind of
                    ' its parent.
                    Return enumTableKind.FieldTable
                End Get
            End Property

            ''' <summary>
            ''' Every property casts _container to FEGRUIDTable, so the row must belong to that
            ''' table type.
            ''' </summary>
            Public Class FEGRUIDRow
                Inherits Data.ModelRow

                Public Sub New(table As FEGRUIDTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, FEGRUIDTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, FEGRUIDTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, FEGRUIDTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, FEGRUIDTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "RowView"

        Partial Public Class S004ST02RowView
            Inherits Data.ModelRowView

            ''' <summary>
            ''' The display name follows the sub-table row's FEGRUID_DESC, which also reads VALUE,
            ''' rather than the property's own name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRUID_DESC")>
            Public Property FEGRUID_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID_VALUEFIC")>
            Public Property FEGRUID_VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID_VALUEQMODE")>
            Public Property FEGRUID_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("FEGRUID_VALUEINFOCONDPARAM")>
            Public Property FEGRUID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Displayed as "FEGRUID" to match the sub-table row's FEGRUID property, which reads
            ''' and writes VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRUID")>
            Public Property FEGRUID_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, S004ST02View).FEGRUID_VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
