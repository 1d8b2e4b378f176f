' Exposes rows of the COMBOBOXDEF_VALUEST02 table, each pairing an item string with a color
' string, through a view whose columns wrap the table's columns under prefixed names. The nested
' table owns the raw columns plus hidden GUID key, parent-key and row-index columns, and its rows
' read and write values by casting their container to that table. The view is built either over
' the table directly or under a parent row and relation. It turns each inner table row into a row
' view whose properties go through the view's wrapped columns.
Imports PatConstants
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

Namespace BaseTypes.PO.COMU

#Region "COMBOBOXDEF_VALUEST02"

    Public Class COMBOBOXDEF_VALUEST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Assigned only in CreateColumns and Nothing until then, so the public column properties
        ''' and row-view accessors depend on that call having run.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Top-level view over the given table, with no parent row. Every constructor passes the
        ''' same view name, so the overloads differ only in what the view is anchored to.
        ''' </summary>
        Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads accept both row views and raw rows, of the COMBOBOXDEF
        ''' parent and of this type itself. The nested table's CreateView picks among them by
        ''' runtime type.
        ''' </summary>
        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST02RowView, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' The lookup key must be the same string the nested table gives its base constructor,
            ' or this cast would not receive this table.
            Dim table As COMBOBOXDEF_VALUEST02Table = _tables("COMBOBOXDEF_VALUEST02")

            ' Each view column wraps one table column under a prefixed name. For example, table
            ' column COMBOBOXITEMCOLOR is seen here as COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR.
            ' Only the two data columns are wrapped, so the ¤ bookkeeping columns do not appear in
            ' the view.
            _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", table.COMBOBOXITEMCOLORColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)

            _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", table.COMBOBOXITEMColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)

        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn
            End Get
        End Property

        ''' <summary>
        ''' The CType to COMBOBOXDEF_VALUEST02Row throws InvalidCastException for any other row
        ''' type, so the view must sit over this table.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property

#Region "COMBOBOXDEF_VALUEST02Table"

        ''' <summary>
        ''' Storage table for the item values. Both constructors build the same column objects and
        ''' then the same column set, with or without a parent table.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly COMBOBOXITEMCOLORColumn As ModelColumn(Of String)
            Public ReadOnly COMBOBOXITEMColumn As ModelColumn(Of String)


            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST02")


                ' The column fields must be assigned before AddColumns runs, because AddColumns
                ' adds these same field references to Columns. Reversing the order would add
                ' Nothing.
                COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR")

                COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM")

                ' Columns
                AddColumns()
                InitClass()

            End Sub

            Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)


                COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR")

                COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM")

                ' Columns
                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' Built through the parameterless constructor, so the clone starts with the full
                ' column set but no parent table.
                Return InitClone(New COMBOBOXDEF_VALUEST02Table())
            End Function

            Protected Sub AddColumns()
                Columns.Add(COMBOBOXITEMCOLORColumn)
                COMBOBOXITEMCOLORColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"

                Columns.Add(COMBOBOXITEMColumn)
                COMBOBOXITEMColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"

                ' ¤RowIdentifier is the only column flagged IsPKey. Both GUID columns are looked
                ' up by table and column name after being added, so that they can be marked
                ' IsGuidColumn.
                Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
                Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The runtime type of parentRow decides the view. With no parent, the result is a
                ' top-level view over this table. A COMBOBOXDEF parent, or a row of this same type
                ' as row view or raw row, anchors the view under that row. Any other type falls
                ' through to the base implementation.
                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's own RowIdentifier into the primary key column, so every row
                ' from NewRow already carries its key when returned.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' Reported as TABLE, in contrast to the SINGLEROW kind of the PARAMS table.
                    Return enumTableKind.TABLE
                End Get
            End Property

#Region "COMBOBOXDEF_VALUEST02Row"

            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub

                Public Property COMBOBOXITEMCOLOR As String
                    Get
                        ' The DirectCast throws InvalidCastException if the row's container is not
                        ' a COMBOBOXDEF_VALUEST02Table.
                        Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, value)
                    End Set
                End Property

                Public Property COMBOBOXITEM As String
                    Get
                        Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, value)
                    End Set
                End Property

            End Class

#End Region

        End Class

#End Region

        Partial Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName shows the bare column name instead of the prefixed property name to
            ''' component-model consumers such as a property grid.
            ''' </summary>
            <DisplayName("COMBOBOXITEMCOLOR")>
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR As String
                Get
                    ' Goes through the view's wrapped column, so CreateColumns must have run on
                    ' the containing view.
                    Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, value)
                End Set
            End Property

            <DisplayName("COMBOBOXITEM")>
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, value)
                End Set
            End Property

        End Class
    End Class
#End Region

End Namespace
