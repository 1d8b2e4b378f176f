' Gives typed access to a row set whose fields are ID, Farbe, RefPKey and Eintrag, both as a
' stored table and as a view over it. COMBOBOXDEF_VALUEST02Table defines the stored columns,
' including two GUID identifier columns and a row index, and CreateView picks a view constructor
' by the runtime type of the parent row. The view's CreateColumns finds that table under the key
' "COMBOBOXDEF_VALUEST02" and wraps three of its columns in view columns. NewRow wraps each table
' row in a COMBOBOXDEF_VALUEST02RowView, whose properties read and write through those view
' columns. The view column fields stay Nothing until CreateColumns has run, so row view access
' depends on that call coming first.
#Region "Imports"

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports System.ComponentModel

#End Region

Namespace BaseTypes.P6.AKTE
    Partial Public Class COMBOBOXDEF_VALUEST02View
        Inherits ObroFen.Data.Specialized.ModelView


#Region "Class Members"

        ''' <summary>
        ''' Assigned only in CreateColumns and read by the row view properties. RefPKey has no view
        ''' column, so it is reachable only through the table row.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST02_IDColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Builds a view with no parent row. Every constructor passes the same view name,
        ''' "COMBOBOXDEF_COMBOBOXDEF_VALUEST02", and differs only in what it hands the base as
        ''' parent.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
        End Sub

        ''' <summary>
        ''' Builds a child view whose rows are limited by the given relation to a COMBOBOXDEF
        ''' parent. Both the row view and the raw table row of that parent are accepted.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' A row of this same type can also be the parent, so these views can nest under themselves
        ''' through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

#End Region

#Region "Methods"

        Protected Overrides Sub CreateColumns()
            ' The lookup key must match the name the table passes to its base constructor. If the
            ' entry is not a COMBOBOXDEF_VALUEST02Table, DirectCast throws InvalidCastException.
            Dim mt As COMBOBOXDEF_VALUEST02Table = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)

            ' Each view column pairs a name prefixed with the table name with the table column
            ' that holds the data. The Add order sets the view's column order: ID, then Farbe,
            ' then Eintrag.
            _COMBOBOXDEF_VALUEST02_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_ID", mt.IDColumn)
            Me.Columns.Add(_COMBOBOXDEF_VALUEST02_IDColumn)

            _COMBOBOXDEF_VALUEST02_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", mt.FarbeColumn)
            Me.Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)

            _COMBOBOXDEF_VALUEST02_EintragColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", mt.EintragColumn)
            Me.Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)

        End Sub

        ''' <summary>
        ''' The inner row must be a COMBOBOXDEF_VALUEST02Row, or CType throws. The new row view
        ''' keeps this view as its container, which is what its properties cast back to.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property

#End Region

#Region "Public Properties"

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_IDColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_FarbeColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_EintragColumn
            End Get
        End Property

#End Region


#Region "COMBOBOXDEF_VALUEST02Table"

        ''' <summary>
        ''' Nested table type that owns the stored columns and creates the rows and views for this
        ''' data.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Members"

            ''' <summary>
            ''' In VB, field initializers run right after the base constructor call and before the
            ''' rest of the constructor body. So these columns already exist when AddColumns adds
            ''' them.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
            Public ReadOnly FarbeColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Farbe")
            Public ReadOnly RefPKeyColumn As ModelColumn(Of String) = New ModelColumn(Of String)("RefPKey")
            Public ReadOnly EintragColumn As ModelColumn(Of String) = New ModelColumn(Of String)("Eintrag")

#End Region


#Region "Constructors"

            ''' <summary>
            ''' Used by Clone to make an empty table of the same shape. AddColumns runs before
            ''' InitClass, so InitClass sees the full column set.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST02")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same setup as the parameterless constructor, but the table is tied to a COMBOBOXDEF
            ''' parent table.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
                AddColumns()
                InitClass()
            End Sub

#End Region

#Region "Methods"

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                ' Builds a fresh table with the same columns and hands it to InitClone, which
                ' fills it from this table.
                Return MyBase.InitClone(New COMBOBOXDEF_VALUEST02Table)

            End Function

            Protected Sub AddColumns()
                ' The two GUID columns are added first. Only ¤RowIdentifier is marked as primary
                ' key, and both are flagged IsGuidColumn, looked up by table name and column name.
                Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                Me.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Me.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add(
                IDColumn)
                Me.Columns.Add(
                FarbeColumn)
                ' The ColFunction tags mark Farbe and Eintrag for whatever code reads that
                ' extended property. The ID and RefPKey columns get no tag.
                FarbeColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
                Me.Columns.Add(
                RefPKeyColumn)
                Me.Columns.Add(
                EintragColumn)
                EintragColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"

                ' Added last, so the row index follows all data columns. It is built with 0 as its
                ' second argument.
                Me.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            ''' <summary>
            ''' Dispatches on the parent's runtime type. A Nothing parent gives a root view, the
            ''' four known row types each get their typed constructor, and any other type falls back
            ''' to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST02View(Me)

                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)

                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)

                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)

                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)

                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If

            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the primary key column, so a new row whose
            ''' identifier is GUID G starts with G as its key.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here passes through InitRow, so it has its key set before it is
            ''' returned.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as bound to SQL Server.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SQLServerBoundTable
                End Get
            End Property

#End Region


#Region "COMBOBOXDEF_VALUEST02Row"

            ''' <summary>
            ''' Typed row of the table. Each property casts the row's container back to the table to
            ''' find its column.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits ObroFen.Data.ModelRow

#Region "Constructors"

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub

#End Region


#Region "Public Properties"

                ''' <summary>
                ''' If _container is not a COMBOBOXDEF_VALUEST02Table, the DirectCast here and in
                ''' the other properties throws InvalidCastException.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).IDColumn, value)
                    End Set
                End Property

                Public Property Farbe() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Only this table row exposes RefPKey; the row view below has no matching
                ''' property.
                ''' </summary>
                Public Property RefPKey() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).RefPKeyColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).RefPKeyColumn, value)
                    End Set
                End Property

                Public Property Eintrag() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
                    End Set
                End Property
#End Region

            End Class

#End Region

        End Class

#End Region


#Region "COMBOBOXDEF_VALUEST02RowView"

        Partial Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits ModelRowView

#Region "Public Properties"

            ''' <summary>
            ''' DisplayName gives bound UIs the short field name instead of the prefixed property
            ''' name. Reads and writes go through the view column, which refers to the table's ID
            ''' column.
            ''' </summary>
            <DisplayName("ID")> Public Property COMBOBOXDEF_VALUEST02_ID() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_IDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern for Farbe, using the view column that refers to the table's
            ''' FarbeColumn. It throws if _container is not a COMBOBOXDEF_VALUEST02View.
            ''' </summary>
            <DisplayName("Farbe")> Public Property COMBOBOXDEF_VALUEST02_Farbe() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern for Eintrag. It returns through the view column, so it needs
            ''' CreateColumns to have assigned that field.
            ''' </summary>
            <DisplayName("Eintrag")> Public Property COMBOBOXDEF_VALUEST02_Eintrag() As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, value)
                End Set
            End Property
#End Region

        End Class

#End Region

    End Class

End Namespace
