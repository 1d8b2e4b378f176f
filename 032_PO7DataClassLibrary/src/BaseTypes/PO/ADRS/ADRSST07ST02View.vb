' Defines a detail table, its single child table, and a flattened view over both, built on the
' Data.Specialized model classes. ADRSST07ST02Table holds key, reference and index columns. When
' it is built with a parent table, it creates a KANWVGARTTable and relates its own PKEY to the
' child's REFPKEY. Each ADRSST07ST02Row reaches its child row through KANWVGART_Row, which creates
' and adds that row the first time it is missing, so even a read can grow the child table.
' ADRSST07ST02View exposes ten child columns under KANWVGART_-prefixed names and wraps its rows in
' ADRSST07ST02RowView, which reads and writes through those view columns. CreateView picks the
' view constructor from the runtime type of the parent row it receives.
Imports System.ComponentModel
Imports ObroFen

Imports CommonFn = ObroFen.Common.CommonFunctions

Namespace BaseTypes.PO.ADRS
    ''' <summary>
    ''' Every constructor passes the same name, "ADRSST07_ADRSST07ST02", to the base view, so
    ''' standalone and parented views share one identifier. The column set comes from CreateColumns
    ''' and the row wrapper comes from NewRow.
    ''' </summary>
    Public Class ADRSST07ST02View
        Inherits Data.Specialized.ModelView


        ''' <summary>
        ''' Builds a view over a table with no parent row; CreateView takes this path when parentRow
        ''' is Nothing.
        ''' </summary>
        Sub New(ByVal mt As ADRSST07ST02Table)
            MyBase.New("ADRSST07_ADRSST07ST02", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to one parent row and the relation that leads to this table. This
        ''' overload and the three below differ only in the declared type of parentRow, one for each
        ''' type CreateView tests for.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("ADRSST07_ADRSST07ST02", parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As ADRSST07View.ADRSST07Table.ADRSST07Row, ByVal relation As Data.ModelRelation)
            MyBase.New("ADRSST07_ADRSST07ST02", parentRow, relation)
        End Sub


        ''' <summary>
        ''' This overload and the next accept a row of this same table kind as the parent, so an
        ''' ADRSST07ST02 view can be opened under another ADRSST07ST02 row.
        ''' </summary>
        Public Sub New(ByVal parentRow As ADRSST07ST02RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("ADRSST07_ADRSST07ST02", parentRow, relation)
        End Sub


        Public Sub New(ByVal parentRow As ADRSST07ST02Table.ADRSST07ST02Row, ByVal relation As Data.ModelRelation)
            MyBase.New("ADRSST07_ADRSST07ST02", parentRow, relation)
        End Sub


        ''' <summary>
        ''' Maps columns of the KANWVGART child table into this view under a KANWVGART_ prefix. Each
        ''' column is stored in its field before being added, so the typed properties below and
        ''' ADRSST07ST02RowView can reach it. Ten of the child's thirteen columns are mapped; PKEY,
        ''' REFPKEY and IDX are left out.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The child table is looked up by name in the inherited _tables collection; if that
            ' yields Nothing, the first access to kanwvgartT.VALUEColumn fails with a
            ' NullReferenceException.
            Dim kanwvgartT As KANWVGARTTable = DirectCast(_tables("KANWVGART"), KANWVGARTTable)
            ' KANWVGART_VALUE is built on the child's VALUE column, which the row's KANWVGART_DESC
            ' returns. That is why its row view property is displayed as KANWVGART_DESC.
            _KANWVGART_VALUEColumn = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUE", kanwvgartT.VALUEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUEColumn)
            _KANWVGART_VALUEFICColumn = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUEFIC", kanwvgartT.VALUEFICColumn, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUEFICColumn)
            _KANWVGART_VALUEQMODEColumn = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUEQMODE", kanwvgartT.VALUEQMODEColumn, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUEQMODEColumn)
            _KANWVGART_VALUEINFOCONDPARAMColumn = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUEINFOCONDPARAM", kanwvgartT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUEINFOCONDPARAMColumn)
            ' KANWVGART_VALUEDB is built on VALUEDB, the value the row's KANWVGART property reads
            ' and compares before writing; its row view property carries the display name
            ' KANWVGART.
            _KANWVGART_VALUEDBColumn = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUEDB", kanwvgartT.VALUEDBColumn, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUEDBColumn)
            ' VALUE1 to VALUE5 are the columns the row's KANWVGART setter resets to Nothing
            ' whenever VALUEDB changes, so these five view columns empty out after such a change.
            _KANWVGART_VALUE1Column = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUE1", kanwvgartT.VALUE1Column, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUE1Column)
            _KANWVGART_VALUE2Column = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUE2", kanwvgartT.VALUE2Column, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUE2Column)
            _KANWVGART_VALUE3Column = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUE3", kanwvgartT.VALUE3Column, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUE3Column)
            _KANWVGART_VALUE4Column = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUE4", kanwvgartT.VALUE4Column, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUE4Column)
            _KANWVGART_VALUE5Column = New Data.Generic.ModelColumn(Of String, String)("KANWVGART_VALUE5", kanwvgartT.VALUE5Column, Nothing, Nothing)
            MyBase.Columns.Add(_KANWVGART_VALUE5Column)
        End Sub


        ''' <summary>
        ''' Each column field is Protected, so derived views can reach it. It stays Nothing until
        ''' CreateColumns assigns it, and the read-only property beside it returns it unchanged.
        ''' </summary>
        Protected _KANWVGART_VALUEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUEColumn
            End Get
        End Property

        Protected _KANWVGART_VALUEFICColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUEFICColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUEFICColumn
            End Get
        End Property

        Protected _KANWVGART_VALUEQMODEColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUEQMODEColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUEQMODEColumn
            End Get
        End Property

        Protected _KANWVGART_VALUEINFOCONDPARAMColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUEINFOCONDPARAMColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _KANWVGART_VALUEDBColumn As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUEDBColumn() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUEDBColumn
            End Get
        End Property

        Protected _KANWVGART_VALUE1Column As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUE1Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUE1Column
            End Get
        End Property

        Protected _KANWVGART_VALUE2Column As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUE2Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUE2Column
            End Get
        End Property

        Protected _KANWVGART_VALUE3Column As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUE3Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUE3Column
            End Get
        End Property

        Protected _KANWVGART_VALUE4Column As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUE4Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUE4Column
            End Get
        End Property

        Protected _KANWVGART_VALUE5Column As Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property KANWVGART_VALUE5Column() As Data.Generic.ModelColumn(Of String, String)
            Get
                Return _KANWVGART_VALUE5Column
            End Get
        End Property

#Region "Non Column Based View Fields - Specific to the View"

#End Region

        ''' <summary>
        ''' Wraps an inner row in an ADRSST07ST02RowView bound to this view. DirectCast throws
        ''' InvalidCastException for any inner row that is not an ADRSST07ST02Row, so only rows of
        ''' this table kind pass through.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
            Return New ADRSST07ST02RowView(Me, DirectCast(innerRow, ADRSST07ST02Table.ADRSST07ST02Row))
        End Function


        ''' <summary>
        ''' Must name the same wrapper type that NewRow creates; the two are changed together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSST07ST02RowView)
            End Get
        End Property

        ''' <summary>
        ''' Holds the detail rows. Each row is linked to KANWVGART child rows by PKEY to REFPKEY,
        ''' and the row's KANWVGART_Row uses only the first match.
        ''' </summary>
        Public Class ADRSST07ST02Table
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' Protected and called here only by Clone. Unlike the public constructor, it creates
            ''' neither the KANWVGART child table nor the relation.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ADRSST07ST02")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' The order matters. AddColumns runs first so Columns("PKEY") resolves, and
            ''' CreateChildTables runs before CreateRelation so Me("KANWVGART", "REFPKEY") can find
            ''' the child table. InitClass runs last, once the structure is in place.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSST07View.ADRSST07Table)
                MyBase.New("ADRSST07ST02", parentTable)
                AddColumns()
                CreateChildTables()
                ' Relates this table's PKEY to the child's REFPKEY; KANWVGART_Row writes REFPKEY =
                ' PKEY on every child row it creates, so those rows fall under this relation.
                CreateRelation("ADRSST07ST02_KANWVGART", Columns("PKEY"), Me("KANWVGART", "REFPKEY"), True)
                InitClass()
            End Sub


            ''' <summary>
            ''' Copies start from the protected parameterless constructor, so CreateChildTables and
            ''' CreateRelation are not called for them here.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New ADRSST07ST02Table())
            End Function

            ''' <summary>
            ''' VB runs field initializers right after the MyBase.New call, so the column fields
            ''' already exist when New calls this method. The six columns are added in declaration
            ''' order.
            ''' </summary>
            Protected Sub AddColumns()
                'Columns
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can build a different set of children. The new
            ''' KANWVGARTTable gets Me as its parent, and the local variable is not used again, so
            ''' the constructor finds the child table afterwards only by name.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim kanwvgartT As New KANWVGARTTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view from the parent row's runtime type. Nothing gives a standalone
            ''' view, the four known row types go to the matching constructor, and any other type
            ''' falls through to the base implementation; the tests run in order and the first match
            ''' wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return New ADRSST07ST02View(Me)
                End If

                If TypeOf parentRow Is ADRSST07View.ADRSST07RowView Then
                    Return New ADRSST07ST02View(CType(parentRow, ADRSST07View.ADRSST07RowView), parentRelation)
                End If

                If TypeOf parentRow Is ADRSST07View.ADRSST07Table.ADRSST07Row Then
                    Return New ADRSST07ST02View(CType(parentRow, ADRSST07View.ADRSST07Table.ADRSST07Row), parentRelation)
                End If

                If TypeOf parentRow Is ADRSST07ST02View.ADRSST07ST02RowView Then
                    Return New ADRSST07ST02View(CType(parentRow, ADRSST07ST02View.ADRSST07ST02RowView), parentRelation)
                End If

                If TypeOf parentRow Is ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row Then
                    Return New ADRSST07ST02View(CType(parentRow, ADRSST07ST02View.ADRSST07ST02Table.ADRSST07ST02Row), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Seeds the primary key with the row's RowIdentifier, so every row from NewRow starts
            ''' with a PKEY value that callers may replace.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and seeds its key through InitRow but does not add it to the
            ''' table; KANWVGART_Row shows the separate AddRow step for child rows.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return Me.InitRow(New ADRSST07ST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(ADRSST07ST02Row)
                End Get
            End Property

            ''' <summary>
            ''' This table reports Detail, while its child KANWVGARTTable reports ChildDetail.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Detail
                End Get
            End Property


            'Table Fields
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly USERDATZUIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only Integer column and is created with 0 as its second argument, where
            ''' the String columns pass Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)

#Region "Non Column Based Fields - Specific to the Table"

#End Region

            ''' <summary>
            ''' Typed row whose properties each cast _container to ADRSST07ST02Table and go through
            ''' that table's column fields. A row held by any other container type makes those casts
            ''' throw.
            ''' </summary>
            Public Class ADRSST07ST02Row
                Inherits Data.ModelRow

                Public Sub New(ByVal table As ADRSST07ST02Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ADRSST07ST02Table).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, ADRSST07ST02Table).PKEYColumn, Value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ADRSST07ST02Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, ADRSST07ST02Table).USERDATZUIDBERColumn, Value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ADRSST07ST02Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, ADRSST07ST02Table).USERDATAENIDBERColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ADRSST07ST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, ADRSST07ST02Table).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, ADRSST07ST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, ADRSST07ST02Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSST07ST02Table).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(DirectCast(Me._container, ADRSST07ST02Table).IDXColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' Looks up child rows whose REFPKEY equals this row's PKEY through the REFPKEY
                ''' index and returns the first one. If there is none, it creates a row with a fresh
                ''' GUID in "N" format (32 hex digits, no hyphens) as PKEY, sets REFPKEY to this
                ''' PKEY and adds it to the child table. For example, a row with PKEY "p1" and no
                ''' child gets a new child with REFPKEY "p1" on first access, so reading this
                ''' property can add a row.
                ''' </summary>
                Public ReadOnly Property KANWVGART_Row() As KANWVGARTTable.KANWVGARTRow
                    Get
                        Dim kanwvgartT As KANWVGARTTable = DirectCast(GetSafeChildTableProperties("KANWVGART"), KANWVGARTTable)
                        Dim rows As Data.Collections.ModelRowCollection = kanwvgartT.IndexContainer.GetIndex(kanwvgartT.REFPKEYColumn).Rows(PKEY)
                        ' rows.Count is used as a Boolean, so any non-zero count returns rows(0);
                        ' a second or later match is ignored without notice.
                        If rows.Count Then
                            Return CType(rows(0), KANWVGARTTable.KANWVGARTRow)
                        Else
                            ' The RowIdentifier key that InitRow gave the new row is replaced on
                            ' the next line by the GUID string.
                            Dim row As KANWVGARTTable.KANWVGARTRow = CType(kanwvgartT.NewRow(), KANWVGARTTable.KANWVGARTRow)
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            kanwvgartT.AddRow(row)
                            Return row
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the child's VALUEDB and, through KANWVGART_Row, creates the
                ''' child row first if it is missing.
                ''' </summary>
                Public Property KANWVGART() As String
                    Get
                        Return KANWVGART_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' KANWVGART_Row is evaluated once for the With block, so every assignment
                        ' below goes to the same child row, even one created by this very call.
                        With KANWVGART_Row
                            ' Writes only when the new value differs from VALUEDB according to
                            ' CommonFn.Compare.String. For example, with VALUEDB "A" and VALUE2
                            ' "x", setting "B" makes VALUEDB and VALUE both "B" and resets VALUE1
                            ' to VALUE5 to Nothing; setting "B" again changes nothing.
                            If Not CommonFn.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the same string as VALUEDB, so KANWVGART_DESC and
                                ' KANWVGART return equal values until VALUE is written on its own.
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                                .VALUE4 = Nothing
                                .VALUE5 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE; like KANWVGART, it creates the child row first if
                ''' none exists.
                ''' </summary>
                Public ReadOnly Property KANWVGART_DESC() As String
                    Get
                        Return KANWVGART_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table of ADRSST07ST02Table. Its REFPKEY holds the owning row's PKEY, and
        ''' ADRSST07ST02View maps ten of its thirteen columns into the view.
        ''' </summary>
        Public Class KANWVGARTTable
            Inherits Data.Specialized.ModelTable


            ''' <summary>
            ''' Protected and called here only by Clone; it adds the columns without any parent
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("KANWVGART")
                AddColumns()
                InitClass()
            End Sub


            ''' <summary>
            ''' Called from ADRSST07ST02Table.CreateChildTables with that table as parent. Unlike
            ''' the parent table, it creates no child tables or relations of its own.
            ''' </summary>
            Public Sub New(ByVal parentTable As ADRSST07ST02Table)
                MyBase.New("KANWVGART", parentTable)
                AddColumns()
                InitClass()
            End Sub


            Public Overrides Function Clone() As Data.ModelTable
                Return InitClone(New KANWVGARTTable())
            End Function

            ''' <summary>
            ''' VALUE1 to VALUE5 each get a ColFunction extended property right after being added;
            ''' no other column here gets one.
            ''' </summary>
            Protected Sub AddColumns()
                'Columns
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "Rela"
                Me.Columns.Add(Me.VALUE2Column)
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "RelaText"
                Me.Columns.Add(Me.VALUE3Column)
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "SHOWORIGIN"
                Me.Columns.Add(Me.VALUE4Column)
                Me.VALUE4Column.ExtendedProperties("ColFunction") = "SHOWVORGUNTERBEZ"
                Me.Columns.Add(Me.VALUE5Column)
                Me.VALUE5Column.ExtendedProperties("ColFunction") = "SHOWBEZEICHNUNG"
            End Sub


            ''' <summary>
            ''' Seeds the key the same way as the parent table, but KANWVGART_Row overwrites it with
            ''' a GUID right after NewRow returns.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a KANWVGARTRow and seeds its key; the caller must add it, as KANWVGART_Row
            ''' does with AddRow.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return Me.InitRow(New KANWVGARTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(KANWVGARTRow)
                End Get
            End Property

            ''' <summary>
            ''' ChildDetail places this table below ADRSST07ST02Table, which reports Detail.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.ChildDetail
                End Get
            End Property


            'Table Fields
            Public ReadOnly PKEYColumn As New Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New Data.Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            ''' <summary>
            ''' VALUE1 to VALUE5 are reset to Nothing by the parent row's KANWVGART setter each time
            ''' VALUEDB changes.
            ''' </summary>
            Public ReadOnly VALUE1Column As New Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)

#Region "Non Column Based Fields - Specific to the Table"

#End Region

            ''' <summary>
            ''' Typed row whose properties each cast _container to KANWVGARTTable, so it only works
            ''' while held by that table.
            ''' </summary>
            Public Class KANWVGARTRow
                Inherits Data.ModelRow


                Public Sub New(ByVal table As KANWVGARTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).PKEYColumn, Value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).REFPKEYColumn, Value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, KANWVGARTTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).IDXColumn, Value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUEColumn, Value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUEFICColumn, Value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUEQMODEColumn, Value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the value the parent row's KANWVGART property returns and compares
                ''' against before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUEDBColumn, Value)
                    End Set
                End Property

                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUE1Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUE1Column, Value)
                    End Set
                End Property

                Public Property VALUE2() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUE2Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUE2Column, Value)
                    End Set
                End Property

                Public Property VALUE3() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUE3Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUE3Column, Value)
                    End Set
                End Property

                Public Property VALUE4() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUE4Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUE4Column, Value)
                    End Set
                End Property

                Public Property VALUE5() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, KANWVGARTTable).VALUE5Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(DirectCast(Me._container, KANWVGARTTable).VALUE5Column, Value)
                    End Set
                End Property


            End Class

        End Class


        Partial Public Class ADRSST07ST02RowView
            Inherits Data.ModelRowView

            ''' <summary>
            ''' The display names pair view columns with the parent row's properties.
            ''' KANWVGART_VALUE is shown as KANWVGART_DESC, which returns VALUE, and
            ''' KANWVGART_VALUEDB is shown as KANWVGART, which returns VALUEDB; the other properties
            ''' keep their own names.
            ''' </summary>
            <DisplayName("KANWVGART_DESC")>
            Public Property KANWVGART_VALUE() As String
                Get
                    ' Reads through the column field of the containing ADRSST07ST02View; if
                    ' _container is any other type, DirectCast throws.
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEColumn, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUEFIC")>
            Public Property KANWVGART_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEFICColumn, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUEQMODE")>
            Public Property KANWVGART_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEQMODEColumn, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUEINFOCONDPARAM")>
            Public Property KANWVGART_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' The display name KANWVGART matches the parent row property that reads and writes
            ''' VALUEDB.
            ''' </summary>
            <DisplayName("KANWVGART")>
            Public Property KANWVGART_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUEDBColumn, Value)
                End Set
            End Property

            ''' <summary>
            ''' Values written to VALUE1 through VALUE5 last only until VALUEDB changes through the
            ''' row's KANWVGART setter, which resets all five to Nothing.
            ''' </summary>
            <DisplayName("KANWVGART_VALUE1")>
            Public Property KANWVGART_VALUE1() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE1Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE1Column, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUE2")>
            Public Property KANWVGART_VALUE2() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE2Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE2Column, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUE3")>
            Public Property KANWVGART_VALUE3() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE3Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE3Column, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUE4")>
            Public Property KANWVGART_VALUE4() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE4Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE4Column, Value)
                End Set
            End Property

            <DisplayName("KANWVGART_VALUE5")>
            Public Property KANWVGART_VALUE5() As String
                Get
                    Return Me.Get(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE5Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(DirectCast(Me._container, ADRSST07ST02View).KANWVGART_VALUE5Column, Value)
                End Set
            End Property

        End Class

    End Class

End Namespace
