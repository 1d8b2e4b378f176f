Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Imports PO7DataClassLibrary.BaseTypes.PO.DASB.DASBView.DASBTable

Namespace BaseTypes.PO.DASB
    Partial Public Class DASBST01View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Row store for the layout fields. When built with a parent DASB table, it also owns a
        ''' WIDGETID child table linked from PKEY to REFPKEY.
        ''' </summary>
        Public Class DASBST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            ''' <summary>
            ''' PKEY is the primary key. InitRow fills it when a row is created, and WIDGETID rows
            ''' point back to it through REFPKEY.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Like PKEY, this string column starts as Nothing on a new row. The DASBST01Row
            ''' property of the same name reads and writes it through this field, not by looking the
            ''' column up by name.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
            Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
            ''' <summary>
            ''' This is this table's own REFPKEY. It is plain data here. The relation built in the
            ''' public constructor uses the REFPKEY column of the WIDGETID child table, not this
            ''' one.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' Integer columns default to 0 and string columns to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' With the 0 default, a new row reads position 0 and span 0 until someone sets them. A
            ''' span of 0 is therefore what an unset row holds.
            ''' </summary>
            Public ReadOnly WIDGETCOLColumn As New ModelColumn(Of Integer)("WIDGETCOL", 0)
            Public ReadOnly WIDGETROWColumn As New ModelColumn(Of Integer)("WIDGETROW", 0)
            Public ReadOnly WIDGETROWSPANColumn As New ModelColumn(Of Integer)("WIDGETROWSPAN", 0)
            Public ReadOnly WIDGETCOLSPANColumn As New ModelColumn(Of Integer)("WIDGETCOLSPAN", 0)
            ''' <summary>
            ''' These string settings stay Nothing on new rows, because InitRow fills only the key
            ''' column.
            ''' </summary>
            Public ReadOnly WIDGETCONFIGColumn As New ModelColumn(Of String)("WIDGETCONFIG", Nothing)
            Public ReadOnly WIDGETQERYColumn As New ModelColumn(Of String)("WIDGETQERY", Nothing)
            Public ReadOnly WIDGETQERYCNTXColumn As New ModelColumn(Of String)("WIDGETQERYCNTX", Nothing)
            Public ReadOnly WIDGETCAPTIONColumn As New ModelColumn(Of String)("WIDGETCAPTION", Nothing)
            Public ReadOnly WIDGETTYPEColumn As New ModelColumn(Of String)("WIDGETTYPE", Nothing)
#End Region

#Region "Constructors"
            ''' <summary>
            ''' Builds the table with its columns only: no WIDGETID child table and no relation.
            ''' Clone uses this constructor.
            ''' </summary>
            Protected Sub New()
                ' Only the table name is passed, so no DASB parent table is attached to a table
                ' built this way.
                MyBase.New("DASBST01")
                ' Both constructors call AddColumns and end with InitClass. A copy and an original
                ' therefore share the same column set and order.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' The order matters. The columns come first so that PKEY exists for the relation. The
            ''' child table is created before CreateRelation looks it up by the name "WIDGETID".
            ''' </summary>
            Public Sub New(ByVal parentTable As DASBView.DASBTable)
                ' The table is registered under the name DASBST01 together with the DASB parent
                ' table handed in by the caller.
                MyBase.New("DASBST01", parentTable)
                Me.AddColumns()
                ' CreateChildTables is Overridable. An override must still leave a table reachable
                ' as WIDGETID, with a REFPKEY column, for the CreateRelation call that follows.
                Me.CreateChildTables()
                ' Links this table's PKEY to WIDGETID.REFPKEY under the name "DASBST01_WIDGETID".
                MyBase.CreateRelation("DASBST01_WIDGETID", MyBase.Columns.Column("PKEY"), MyBase.Column("WIDGETID", "REFPKEY"), True)
                ' InitClass runs only after the relation exists, so it already sees the link to
                ' WIDGETID.
                Me.InitClass()
            End Sub

#End Region

#Region "Overrides "
            ''' <summary>
            ''' The copy starts from the protected constructor, so it is built without the WIDGETID
            ''' child table and without the relation.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The result is typed as ModelTable. Callers that need DASBST01Table members such
                ' as PKEYColumn must cast it back.
                Return Me.InitClone(New DASBST01Table())
            End Function

            ''' <summary>
            ''' PKEY must be added here, because the public constructor finds it through Columns
            ''' when it creates the relation.
            ''' </summary>
            Protected Sub AddColumns()
                ' The order of the Add calls sets the table's column order. The row properties
                ' reach columns through these fields, not by position, so reordering leaves them
                ' working.
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.USERDATZUIDBERColumn)
                MyBase.Columns.Add(Me.USERDATAENIDBERColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYMAINColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.WIDGETCOLColumn)
                MyBase.Columns.Add(Me.WIDGETROWColumn)
                MyBase.Columns.Add(Me.WIDGETROWSPANColumn)
                MyBase.Columns.Add(Me.WIDGETCOLSPANColumn)
                MyBase.Columns.Add(Me.WIDGETCONFIGColumn)
                MyBase.Columns.Add(Me.WIDGETQERYColumn)
                MyBase.Columns.Add(Me.WIDGETQERYCNTXColumn)
                MyBase.Columns.Add(Me.WIDGETCAPTIONColumn)
                ' To make a new column usable, it needs a field above, an Add here and a typed
                ' property on DASBST01Row.
                MyBase.Columns.Add(Me.WIDGETTYPEColumn)
            End Sub

            ''' <summary>
            ''' The new table is not kept in a field. The relation in the constructor reaches it by
            ''' the name "WIDGETID".
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Me is passed as the parent table. This is the same pattern the public
                ' constructor uses when it hands its own DASB parent to the base.
                Dim childTable As New WIDGETIDView.WIDGETIDTable(Me)
            End Sub

            ''' <summary>
            ''' Picks the view constructor by the runtime type of parentRow. A Nothing parent gives
            ''' a top-level view on this table, and any other type falls through to the base
            ''' implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                ' The result depends only on parentRow's type. parentRelation is passed on to
                ' every typed constructor except the one used for a Nothing parent.
                Dim result As ModelView

                ' A Nothing parent ignores parentRelation. The view is built over this table
                ' alone.
                If (parentRow Is Nothing) Then
                    result = New DASBST01View(Me)
                ElseIf (TypeOf (parentRow) Is DASBView.DASBRowView) Then
                    ' A DASB row view as parent gives a view of this table's rows under that
                    ' parent, joined through parentRelation.
                    result = New DASBST01View(DirectCast(parentRow, DASBView.DASBRowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is DASBView.DASBTable.DASBRow) Then
                    ' A plain DASB row, not wrapped in a row view, is accepted as parent in the
                    ' same way.
                    result = New DASBST01View(DirectCast(parentRow, DASBView.DASBTable.DASBRow), parentRelation)
                ElseIf (TypeOf (parentRow) Is DASBST01RowView) Then
                    ' A DASBST01 row view or row is also accepted as parent, so a view of this
                    ' table can sit under one of its own records.
                    result = New DASBST01View(DirectCast(parentRow, DASBST01RowView), parentRelation)
                ElseIf (TypeOf (parentRow) Is DASBST01Table.DASBST01Row) Then
                    result = New DASBST01View(DirectCast(parentRow, DASBST01Table.DASBST01Row), parentRelation)
                Else
                    ' Parent types that none of the tests above match are left entirely to the
                    ' base implementation, including what it does with parentRelation.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return result
            End Function

#End Region

#Region "Creators and initializers of rows"
            ''' <summary>
            ''' Every new row gets its key when it is created. Child rows added through WIDGETID_Row
            ''' can therefore copy it into REFPKEY straight away.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' The key is the row's RowIdentifier, so PKEY is only as unique as that
                ' identifier. PrimaryKeyColumn is expected to be PKEYColumn, the only column here
                ' flagged IsPKey.
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Always goes through InitRow, so no row built here is returned without a key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Nothing here adds the new row to the table. Compare the indexer below, which
                ' calls AddRow itself after NewRow for each WIDGETID row it creates.
                Return Me.InitRow(New DASBST01Row(Me))
            End Function

#End Region
#Region "Schema"
            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    ' This type must match the class that NewRow builds, DASBST01Row. If the row
                    ' class changes, both places change together.
                    Return GetType(DASBST01Table.DASBST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' The same kind is reported whether or not the table was built with a DASB
                    ' parent.
                    Return PatConstants.enumTableKind.TransientView
                End Get
            End Property
#End Region


#Region "DASBST01Row"
            ''' <summary>
            ''' Typed row. Each property reads and writes through the matching column of the owning
            ''' DASBST01Table, and the DirectCast throws if the container is of another type.
            ''' </summary>
            Public Class DASBST01Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The cast only widens to ModelTable to pick the base constructor. Every property
                ''' below casts _container back to DASBST01Table to reach its column field.
                ''' </summary>
                Public Sub New(ByVal table As DASBST01Table)
                    MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
                End Sub

                Public Property PKEY() As String
                    Get
                        ' After InitRow this holds the RowIdentifier value, unless a caller has
                        ' set PKEY since.
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        ' Setting a new PKEY does not change REFPKEY on existing WIDGETID rows.
                        ' The indexer and WIDGETID_Rows look children up by the current PKEY, so
                        ' rows stored under the old value are no longer found from this record.
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        ' This reads this row's own REFPKEY column. The WIDGETID link does not use
                        ' it.
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX() As Integer
                    Get
                        ' A new row reads 0 here because of the column default, not because of
                        ' InitRow.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, DASBST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property WIDGETCOL() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETCOLColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETCOLColumn, value)
                    End Set
                End Property

                Public Property WIDGETROW() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETROWColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETROWColumn, value)
                    End Set
                End Property

                Public Property WIDGETROWSPAN() As Integer
                    Get
                        ' Row and column spans read 0 until set, and this class sets no lower
                        ' bound for them.
                        Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETROWSPANColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETROWSPANColumn, value)
                    End Set
                End Property

                Public Property WIDGETCOLSPAN() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETCOLSPANColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(DirectCast(Me._container, DASBST01Table).WIDGETCOLSPANColumn, value)
                    End Set
                End Property

                Public Property WIDGETCONFIG() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETCONFIGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETCONFIGColumn, value)
                    End Set
                End Property

                Public Property WIDGETQERY() As String
                    Get
                        ' The query text is stored and returned as given. Nothing in this class
                        ' parses or runs it.
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETQERYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETQERYColumn, value)
                    End Set
                End Property

                Public Property WIDGETQERYCNTX() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETQERYCNTXColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETQERYCNTXColumn, value)
                    End Set
                End Property

                Public Property WIDGETCAPTION() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETCAPTIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETCAPTIONColumn, value)
                    End Set
                End Property

                Public Property WIDGETTYPE() As String
                    Get
                        ' Like every property of this row, this one throws an InvalidCastException
                        ' if _container is not a DASBST01Table.
                        Return Me.Get(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETTYPEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, DASBST01Table).WIDGETTYPEColumn, value)
                    End Set
                End Property

#Region "Child Items: WIDGETID"
                ''' <summary>
                ''' Returns the WIDGETID child row at the zero-based rowIndex among the rows linked
                ''' to this record. With ensureRow set, missing rows up to that index are created
                ''' first.
                ''' </summary>
                Default Public ReadOnly Property WIDGETID_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As WIDGETIDView.WIDGETIDTable.WIDGETIDRow
                    Get
                        Dim result As WIDGETIDView.WIDGETIDTable.WIDGETIDRow
                        Dim childTable As WIDGETIDView.WIDGETIDTable
                        Dim foundRows As ModelRowCollection

                        ' The child table is fetched by the name WIDGETID through the base class.
                        ' The DirectCast throws if that name gives a table of another type.
                        childTable = DirectCast(MyBase.GetSafeChildTableProperties("WIDGETID"), WIDGETIDView.WIDGETIDTable)
                        ' Child rows are those whose REFPKEY equals this row's PKEY, found through
                        ' the index on REFPKEY.
                        foundRows = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
                        ' An in-range index returns the existing row and adds nothing.
                        If (foundRows.Count > rowIndex) Then
                            ' Example: with three linked children and rowIndex 1, the second
                            ' existing row is returned. A negative rowIndex also takes this
                            ' branch, since any count exceeds it, and goes straight to the
                            ' collection's indexer.
                            result = DirectCast(foundRows(rowIndex), WIDGETIDView.WIDGETIDTable.WIDGETIDRow)
                        ElseIf (ensureRow) Then
                            ' The exit test reads foundRows again after each AddRow. The loop
                            ' therefore relies on each added row appearing in that collection, so
                            ' that the count grows by one per pass.
                            Do
                                ' NewRow on WIDGETIDTable must give a WIDGETIDRow, otherwise this
                                ' cast throws before any row is added.
                                result = DirectCast(childTable.NewRow, WIDGETIDView.WIDGETIDTable.WIDGETIDRow)

                                ' The "N" format gives 32 hex digits with no hyphens.
                                result.PKEY = System.Guid.NewGuid.ToString("N")
                                ' Setting REFPKEY to this row's PKEY is what puts the new row
                                ' under this key in the REFPKEY index that foundRows was read
                                ' from.
                                result.REFPKEY = Me.PKEY

                                ' IDX takes the count before the add, so new rows number on from
                                ' the existing ones.
                                result.IDX = foundRows.Count
                                ' Example: with one existing child and rowIndex 2, the first pass
                                ' adds a row with IDX 1 and the count becomes 2. The second pass
                                ' adds IDX 2 and the count becomes 3, which is past 2. The IDX 2
                                ' row is returned.
                                childTable.AddRow(result)
                            Loop Until (foundRows.Count > rowIndex)
                        Else
                            ' Without ensureRow, an index past the last child gives Nothing rather
                            ' than an exception.
                            result = Nothing
                        End If
                        ' When ensureRow created it, the returned row has already been added to
                        ' the child table, so the caller need not add it again.
                        Return result
                    End Get
                End Property

                ''' <summary>
                ''' All WIDGETID rows of this record, found through the same REFPKEY index lookup as
                ''' the indexer.
                ''' </summary>
                Public ReadOnly Property WIDGETID_Rows() As IEnumerable(Of WIDGETIDView.WIDGETIDTable.WIDGETIDRow)
                    Get
                        Dim childTable As WIDGETIDView.WIDGETIDTable

                        childTable = DirectCast(MyBase.GetSafeChildTableProperties("WIDGETID"), WIDGETIDView.WIDGETIDTable)
                        ' The result is empty when no child carries this PKEY. Unlike the indexer
                        ' with ensureRow, reading this creates no row. AsEnumerable types the
                        ' items as WIDGETIDRow for callers.
                        Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of WIDGETIDView.WIDGETIDTable.WIDGETIDRow)()
                    End Get
                End Property
#End Region

            End Class


#End Region


        End Class

#Region "DASBST01RowView"
        Partial Public Class DASBST01RowView
            Inherits ModelRowView
#Region " OLD Value Property - Replace WIDGETCAPTION as String"

            ''' <summary>
            ''' DisplayName sets the caption that data binding shows. For the layout fields it is
            ''' the plain table column name, not the prefixed property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETCAPTION")>
            Public Property DASBST01_WIDGETCAPTION() As String
                Get
                    ' Reads through the view column, which maps to WIDGETCAPTION of DASBST01Table.
                    ' The cast throws if this row view's container is not a DASBST01View.
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCAPTIONColumn)
                End Get
                Set(ByVal value As String)
                    ' The setter writes through the same view column the getter reads, so both
                    ' sides use one mapping to WIDGETCAPTION.
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCAPTIONColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETCOL as Integer"
            ''' <summary>
            ''' The caption is the plain column name WIDGETCOL, while the property carries the
            ''' DASBST01_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETCOL")>
            Public Property DASBST01_WIDGETCOL() As Integer
                Get
                    ' The integer value is read through the view's DASBST01_WIDGETCOLColumn. The
                    ' cast rule of the caption property applies here as well.
                    Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCOLColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCOLColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETCOLSPAN as Integer"
            ''' <summary>
            ''' Shown to binding as WIDGETCOLSPAN. The value passes through
            ''' DASBST01_WIDGETCOLSPANColumn of the containing view.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETCOLSPAN")>
            Public Property DASBST01_WIDGETCOLSPAN() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCOLSPANColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCOLSPANColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETCONFIG as String"
            ''' <summary>
            ''' Shown to binding as WIDGETCONFIG. The string goes through the view column unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETCONFIG")>
            Public Property DASBST01_WIDGETCONFIG() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCONFIGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETCONFIGColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETQERY as String"
            ''' <summary>
            ''' Shown to binding as WIDGETQERY, with the column name spelled exactly as in
            ''' DASBST01Table.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETQERY")>
            Public Property DASBST01_WIDGETQERY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETQERYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETQERYColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETQERYCNTX as String"
            ''' <summary>
            ''' Shown to binding as WIDGETQERYCNTX. It reads and writes through the view column of
            ''' the same suffix.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETQERYCNTX")>
            Public Property DASBST01_WIDGETQERYCNTX() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETQERYCNTXColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETQERYCNTXColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETROW as Integer"
            ''' <summary>
            ''' Shown to binding as WIDGETROW. It reads and writes an Integer through the view's
            ''' DASBST01_WIDGETROWColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETROW")>
            Public Property DASBST01_WIDGETROW() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETROWColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETROWColumn, value)
                End Set
            End Property
#End Region

#Region " OLD Value Property - Replace WIDGETROWSPAN as Integer"
            ''' <summary>
            ''' Shown to binding as WIDGETROWSPAN. It reads and writes an Integer through the view's
            ''' DASBST01_WIDGETROWSPANColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETROWSPAN")>
            Public Property DASBST01_WIDGETROWSPAN() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETROWSPANColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETROWSPANColumn, value)
                End Set
            End Property

#End Region

#Region " OLD Value Property - Replace WIDGETTYPE as String"
            ''' <summary>
            ''' Shown to binding as WIDGETTYPE. The string passes through the view column unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETTYPE")>
            Public Property DASBST01_WIDGETTYPE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETTYPEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).DASBST01_WIDGETTYPEColumn, value)
                End Set
            End Property
#End Region

#Region " VIEW Value Property - Replace VALUE_WIDGETID as String"

            ''' <summary>
            ''' Shown as "WIDGETID_DESC", not under the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_DESC")>
            Public Property WIDGETID_VALUE() As String
                Get
                    ' The value lives in a view column. DASBST01Table has no WIDGETID_VALUE
                    ' column, so it exists only on DASBST01View.
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEColumn, value)
                End Set
            End Property

#End Region


#Region " VIEW Value Property - Replace VALUE1_WIDGETID as String"
            ''' <summary>
            ''' VALUE1 to VALUE4 follow one pattern: the caption equals the property name, and each
            ''' maps to its own WIDGETID_VALUEn column on the view.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUE1")>
            Public Property WIDGETID_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE1Column, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUE2_WIDGETID as String"
            ''' <summary>
            ''' Shown to binding as WIDGETID_VALUE2. It maps to WIDGETID_VALUE2Column of the
            ''' containing view.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUE2")>
            Public Property WIDGETID_VALUE2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE2Column, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUE3_WIDGETID as String"
            ''' <summary>
            ''' Shown to binding as WIDGETID_VALUE3. It maps to WIDGETID_VALUE3Column of the
            ''' containing view.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUE3")>
            Public Property WIDGETID_VALUE3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE3Column, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUE4_WIDGETID as String"
            ''' <summary>
            ''' Shown to binding as WIDGETID_VALUE4. It maps to WIDGETID_VALUE4Column of the
            ''' containing view.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUE4")>
            Public Property WIDGETID_VALUE4() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE4Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUE4Column, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUEDB_WIDGETID as String"
            ''' <summary>
            ''' This column is the one shown under the plain "WIDGETID" caption, not VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID")>
            Public Property WIDGETID_VALUEDB() As String
                Get
                    ' Of the WIDGETID view columns, VALUEDB is captioned WIDGETID and VALUE is
                    ' captioned WIDGETID_DESC. Code that binds columns by caption must use these
                    ' names, not the property names.
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEDBColumn, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUEFIC_WIDGETID as String"

            ''' <summary>
            ''' The caption equals the property name here, unlike VALUE and VALUEDB above.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUEFIC")>
            Public Property WIDGETID_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEFICColumn, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUEINFOCONDPARAM_WIDGETID as String"

            ''' <summary>
            ''' The caption equals the property name. The string passes through the view column
            ''' unchanged.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUEINFOCONDPARAM")>
            Public Property WIDGETID_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

#End Region

#Region " VIEW Value Property - Replace VALUEQMODE_WIDGETID as String"

            ''' <summary>
            ''' The caption equals the property name. Like each view property, this one throws if
            ''' the container is not a DASBST01View.
            ''' </summary>
            <System.ComponentModel.DisplayName("WIDGETID_VALUEQMODE")>
            Public Property WIDGETID_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, DASBST01View).WIDGETID_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

        End Class


#End Region

    End Class

End Namespace
