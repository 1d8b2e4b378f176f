' Defines a typed table, row and view layer for a sub-table whose rows sit under a parent LFLD
' row. LFLD4VALUEDBTable declares nine typed column objects and creates rows whose primary key is
' seeded from the row identifier. Its CreateView picks a LFLD4VALUEDBView constructor from the
' runtime type of the parent row. In its CreateColumns override the view wraps six of the table's
' columns as its own prefixed columns, and its NewRow wraps each table row in a
' LFLD4VALUEDBRowView. Both row classes read and write cells through column objects reached by
' casting their container, so a row works only while held by the matching table or view.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PS.LFLD
Partial Public Class LFLD4VALUEDBView : Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These view-level columns are filled by CreateColumns, each wrapping the like-named table
    ''' column, and they stay Nothing until CreateColumns has run.
    ''' </summary>
    Protected _LFLD4VALUEDB_VALUEColumn As ModelColumn(Of String, String)
    Protected _LFLD4VALUEDB_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LFLD4VALUEDB_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _LFLD4VALUEDB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LFLD4VALUEDB_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _LFLD4VALUEDB_VALUE1Column As ModelColumn(Of String, String)

    ''' <summary>
    ''' Builds a view over the table with no parent row, and CreateView uses it when it gets no
    ''' parent row. The string is the view name, which differs from the table name LFLD4VALUEDB that
    ''' CreateColumns looks up.
    ''' </summary>
    Public Sub New(ByVal mt As LFLD4VALUEDBTable)
        MyBase.New("LFLD_LFLD4VALUEDB", DirectCast(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' This and the next three constructors tie the view to a parent row through the given
    ''' relation. They differ only in the static type of that parent, so CreateView can pass each
    ''' recognised row type directly, and each upcasts it to ModelRowBase for the base.
    ''' </summary>
    Public Sub New(ByVal parentRow As LFLDView.LFLDRowView, ByVal relation As ModelRelation)
        MyBase.New("LFLD_LFLD4VALUEDB", DirectCast(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As LFLDView.LFLDTable.LFLDRow, ByVal relation As ModelRelation)
        MyBase.New("LFLD_LFLD4VALUEDB", DirectCast(parentRow, ModelRowBase), relation)
    End Sub
    ''' <summary>
    ''' A row view of this same table can act as the parent, so views of this table can nest under
    ''' its own rows.
    ''' </summary>
    Public Sub New(ByVal parentRow As LFLD4VALUEDBRowView, ByVal relation As ModelRelation)
        MyBase.New("LFLD_LFLD4VALUEDB", DirectCast(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As LFLD4VALUEDBTable.LFLD4VALUEDBRow, ByVal relation As ModelRelation)
        MyBase.New("LFLD_LFLD4VALUEDB", DirectCast(parentRow, ModelRowBase), relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        ' Looks the table up under the name LFLD4VALUEDB in the base's _tables. The DirectCast
        ' throws InvalidCastException if that entry is another table type. The table's column
        ' fields then serve as the source of each view column.
        Dim tbl As LFLD4VALUEDBTable = DirectCast(Me._tables("LFLD4VALUEDB"), LFLD4VALUEDBTable)

        ' Each view column gets a LFLD4VALUEDB_ prefix and is bound to one table column. PKEY,
        ' REFPKEY and IDX get no view column, so the row view exposes only these six values.
        ' Showing another table column here needs a field, a step in this method, an accessor and
        ' a row view property.
        Me._LFLD4VALUEDB_VALUEColumn = New ModelColumn(Of String, String)("LFLD4VALUEDB_VALUE", tbl.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._LFLD4VALUEDB_VALUEColumn)

        Me._LFLD4VALUEDB_VALUEFICColumn = New ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEFIC", tbl.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(Me._LFLD4VALUEDB_VALUEFICColumn)

        Me._LFLD4VALUEDB_VALUEQMODEColumn = New ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEQMODE", tbl.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(Me._LFLD4VALUEDB_VALUEQMODEColumn)

        Me._LFLD4VALUEDB_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEINFOCONDPARAM", tbl.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(Me._LFLD4VALUEDB_VALUEINFOCONDPARAMColumn)

        Me._LFLD4VALUEDB_VALUEDBColumn = New ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEDB", tbl.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(Me._LFLD4VALUEDB_VALUEDBColumn)

        Me._LFLD4VALUEDB_VALUE1Column = New ModelColumn(Of String, String)("LFLD4VALUEDB_VALUE1", tbl.VALUE1Column, Nothing, Nothing)
        Me.Columns.Add(Me._LFLD4VALUEDB_VALUE1Column)

    End Sub

    ''' <summary>
    ''' These read-only accessors return the columns made in CreateColumns, or Nothing before it has
    ''' run. LFLD4VALUEDBRowView reaches its cells through them via its container.
    ''' </summary>
    Public ReadOnly Property LFLD4VALUEDB_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLD4VALUEDB_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property LFLD4VALUEDB_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLD4VALUEDB_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property LFLD4VALUEDB_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLD4VALUEDB_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property LFLD4VALUEDB_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLD4VALUEDB_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property LFLD4VALUEDB_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _LFLD4VALUEDB_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property LFLD4VALUEDB_VALUE1Column() As ModelColumn(Of String, String)
        Get
            Return _LFLD4VALUEDB_VALUE1Column
        End Get
    End Property

    ''' <summary>
    ''' Wraps an underlying table row in the typed row view. innerRow must be a LFLD4VALUEDBRow, or
    ''' the DirectCast throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New LFLD4VALUEDBRowView(Me, DirectCast(innerRow, LFLD4VALUEDBTable.LFLD4VALUEDBRow))
    End Function

    ''' <summary>
    ''' Reports the same type that NewRow creates.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LFLD4VALUEDBRowView)
        End Get
    End Property

#Region "LFLD4VALUEDBTable"
    ''' <summary>
    ''' Typed table for the sub-table. Each column object is a public field created with the
    ''' instance and registered in Columns by AddColumns, which both constructors run before
    ''' InitClass.
    ''' </summary>
    Public Class LFLD4VALUEDBTable : Inherits ObroFen.Data.Specialized.ModelTable

        'Table
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
        ''' <summary>
        ''' REFPKEY and IDX exist only at table level: LFLD4VALUEDBRow exposes them, but the view
        ''' wraps neither.
        ''' </summary>
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")
        Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1")

        ''' <summary>
        ''' Creates a table with no parent table, and Clone relies on it to get a fresh instance.
        ''' </summary>
        Protected Sub New()
            MyBase.New("LFLD4VALUEDB")

            AddColumns()

            InitClass()
        End Sub

        ''' <summary>
        ''' Creates the table as a child of an LFLD table, passing that parent to the base along
        ''' with the table name.
        ''' </summary>
        Public Sub New(ByVal parentTable As LFLDView.LFLDTable)
            MyBase.New("LFLD4VALUEDB", DirectCast(parentTable, ObroFen.Data.Specialized.ModelTable))

            AddColumns()

            InitClass()
        End Sub


        ''' <summary>
        ''' Builds an empty instance through the protected constructor, so it already has its
        ''' columns, and returns whatever InitClone makes of it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LFLD4VALUEDBTable())
        End Function

        ''' <summary>
        ''' Registers the columns in a fixed order with PKEY first. It runs before InitClass in both
        ''' constructors.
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
            Columns.Add(VALUE1Column)
            ' Tags VALUE1 with the extended property ColFunction set to PARAM. It is the only
            ' column given this entry here.
            VALUE1Column.ExtendedProperties("ColFunction") = "PARAM"

        End Sub

        ''' <summary>
        ''' Chooses a view constructor from the runtime type of parentRow. With no parent row the
        ''' view is built over this table without a relation. For an LFLD row view, an LFLD row, or
        ''' a row or row view of this table, the view is tied to that row through parentRelation.
        ''' Any other type goes to the base implementation. For example, passing a LFLD4VALUEDBRow
        ''' yields a view whose parent is that row rather than an LFLD row.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If (parentRow Is Nothing) Then
                Return New LFLD4VALUEDBView(Me)
            ElseIf (TypeOf (parentRow) Is LFLDView.LFLDRowView) Then
                Return New LFLD4VALUEDBView(DirectCast(parentRow, LFLDView.LFLDRowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is LFLDView.LFLDTable.LFLDRow) Then
                Return New LFLD4VALUEDBView(DirectCast(parentRow, LFLDView.LFLDTable.LFLDRow), parentRelation)
            ElseIf (TypeOf (parentRow) Is LFLD4VALUEDBRowView) Then
                Return New LFLD4VALUEDBView(DirectCast(parentRow, LFLD4VALUEDBRowView), parentRelation)
            ElseIf (TypeOf (parentRow) Is LFLD4VALUEDBTable.LFLD4VALUEDBRow) Then
                Return New LFLD4VALUEDBView(DirectCast(parentRow, LFLD4VALUEDBTable.LFLD4VALUEDBRow), parentRelation)
            Else : Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Writes the row's RowIdentifier into the base's PrimaryKeyColumn and returns the same
        ''' row, so a row from NewRow starts with its key set.
        ''' </summary>
        Protected Overrides Function InitRow(result As ModelRow) As ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function
        ''' <summary>
        ''' Creates a row bound to this table and runs it through InitRow before handing it out.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LFLD4VALUEDBRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LFLD4VALUEDBRow)
            End Get
        End Property

        ''' <summary>
        ''' Classifies this table as a sub-table in enumTableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return enumTableKind.subTable
            End Get
        End Property

        ''' <summary>
        ''' Typed row. Each property casts the container to LFLD4VALUEDBTable to reach the column
        ''' object, so accessors throw InvalidCastException if the container is another type.
        ''' </summary>
        Public Class LFLD4VALUEDBRow : Inherits ModelRow
            Public Sub New(ByVal table As LFLD4VALUEDBTable)
                MyBase.New(table)
            End Sub

            ''' <summary>
            ''' Reads and writes go through the base Get and Set with the column object rather than
            ''' a column name. InitRow has already written this row's RowIdentifier into the primary
            ''' key column.
            ''' </summary>
            Public Property PKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only non-string column and is read and written as Integer.
            ''' </summary>
            Public Property IDX() As Integer
                Get
                    Return Me.Get(Of Integer)(CType(Me._container, LFLD4VALUEDBTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(Of Integer)(CType(Me._container, LFLD4VALUEDBTable).IDXColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Inside this setter, value means the parameter rather than the property, because
            ''' Visual Basic ignores case, and the parameter is what gets stored.
            ''' </summary>
            Public Property [VALUE]() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE1 carries the ColFunction PARAM tag from AddColumns, but the row handles it as
            ''' a plain string.
            ''' </summary>
            Public Property VALUE1() As String
                Get
                    Return Me.Get(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUE1Column)
                End Get
                Set(value As String)
                    Me.Set(Of String)(CType(Me._container, LFLD4VALUEDBTable).VALUE1Column, value)
                End Set
            End Property

        End Class 'LFLD4VALUEDBRow 
    End Class 'LFLD4VALUEDBTable 
#End Region

    Partial Public Class LFLD4VALUEDBRowView : Inherits ModelRowView

        ' Base table rows
        <System.ComponentModel.DisplayName("LFLD4VALUEDB_DESC")>
        Public Property [LFLD4VALUEDB_VALUE]() As String
            Get
                ' Row view accessors cast the container to LFLD4VALUEDBView and use the view
                ' column that CreateColumns built over the table's VALUE column. The cast throws
                ' InvalidCastException if the container is another type.
                Return Me.Get(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' DisplayName supplies the caption that System.ComponentModel consumers, such as
        ''' data-bound grids, show for the property. The property above is captioned
        ''' LFLD4VALUEDB_DESC rather than its own name.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property [LFLD4VALUEDB_VALUEFIC]() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEFICColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Each row view property pairs with one accessor on the view, so adding one needs the
        ''' matching view column first.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property [LFLD4VALUEDB_VALUEQMODE]() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEQMODEColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern: the caption matches the bare table column name.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property [LFLD4VALUEDB_VALUEINFOCONDPARAM]() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' This caption is LFLD4VALUEDB, not the column name VALUEDB, and anything that matches by
        ''' display name sees that text.
        ''' </summary>
        <System.ComponentModel.DisplayName("LFLD4VALUEDB")>
        Public Property [LFLD4VALUEDB_VALUEDB]() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUEDBColumn, value)
            End Set
        End Property

        ''' <summary>
        ''' Last of the six row view properties, one per view column. VALUE1's ColFunction tag lives
        ''' on the table column, not here.
        ''' </summary>
        <System.ComponentModel.DisplayName("VALUE1")>
        Public Property [LFLD4VALUEDB_VALUE1]() As String
            Get
                Return Me.Get(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUE1Column)
            End Get
            Set(ByVal value As String)
                Me.Set(Of String)(DirectCast(Me._container, LFLD4VALUEDBView).LFLD4VALUEDB_VALUE1Column, value)
            End Set
        End Property

    End Class 'LFLD4VALUEDBRowView 

End Class
End Namespace
