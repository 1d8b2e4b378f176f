' Defines a view named "RGKO_RGKOST02" over the RGKOST02 sub-table that shows only its CMERKID,
' CMERKVALUE and CMERKDT columns. The nested RGKOST02Table holds seven columns, sets each new
' row's PKEY from the row's RowIdentifier, and picks a view constructor in CreateView from the
' runtime type of the parent row. CreateColumns binds each view column to the matching table
' column, and NewRow wraps each table row in an RGKOST02RowView. The row view and the table row
' both read and write values by casting their container back to the owning view or table and
' passing the matching column to the base Get and Set.
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes.P6
Imports PatConstants

Namespace BaseTypes.P6.RGKO
    ''' <summary>
    ''' The view shows three of the table's seven columns; PKEY, REFPKEY, REFPKEYMAIN and IDX are
    ''' reachable only through RGKOST02Table.RGKOST02Row.
    ''' </summary>
    Public Class RGKOST02View
        Inherits ObroFen.Data.Specialized.ModelView


#Region "column setup"

        ''' <summary>
        ''' These fields stay Nothing until CreateColumns runs, so the column properties below
        ''' return Nothing before then.
        ''' </summary>
        Protected _RGKOST02_CMERKIDColumn As ModelColumn(Of String, String)
        Protected _RGKOST02_CMERKVALUEColumn As ModelColumn(Of String, String)
        Protected _RGKOST02_CMERKDTColumn As ModelColumn(Of Date, Date)

#End Region

#Region "constructors"
        ''' <summary>
        ''' Used by CreateView when no parent row is given, giving a view bound straight to the
        ''' table.
        ''' </summary>
        Public Sub New(mt As RGKOST02Table)
            MyBase.New("RGKO_RGKOST02", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads differ only in the static type of the parent; CreateView
        ''' picks one by the parent's runtime type.
        ''' </summary>
        Public Sub New(parentRow As RGKOView.RGKORowView, relation As ModelRelation)
            MyBase.New("RGKO_RGKOST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As RGKOView.RGKOTable.RGKORow, relation As ModelRelation)
            MyBase.New("RGKO_RGKOST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As RGKOST02RowView, relation As ModelRelation)
            MyBase.New("RGKO_RGKOST02", parentRow, relation)
        End Sub

        Public Sub New(parentRow As RGKOST02Table.RGKOST02Row, relation As ModelRelation)
            MyBase.New("RGKO_RGKOST02", parentRow, relation)
        End Sub

#End Region

        Protected Overrides Sub CreateColumns()
            ' The table must be registered under the key "RGKOST02" in _tables; the columns below
            ' are built from that instance's column fields.
            Dim tmpTable As RGKOST02Table = _tables("RGKOST02")
            ' Each view column carries a view-level name prefixed with "RGKOST02_" and points at
            ' its source column in the table.
            _RGKOST02_CMERKIDColumn = New ModelColumn(Of String, String)("RGKOST02_CMERKID", tmpTable.CMERKIDColumn, Nothing, Nothing)
            Columns.Add(_RGKOST02_CMERKIDColumn)
            _RGKOST02_CMERKVALUEColumn = New ModelColumn(Of String, String)("RGKOST02_CMERKVALUE", tmpTable.CMERKVALUEColumn, Nothing, Nothing)
            Columns.Add(_RGKOST02_CMERKVALUEColumn)
            _RGKOST02_CMERKDTColumn = New ModelColumn(Of Date, Date)("RGKOST02_CMERKDT", tmpTable.CMERKDTColumn, Nothing, Nothing)
            Columns.Add(_RGKOST02_CMERKDTColumn)
        End Sub

#Region "columns"

        Public ReadOnly Property RGKOST02_CMERKIDColumn() As ModelColumn(Of String, String)
            Get
                Return _RGKOST02_CMERKIDColumn
            End Get
        End Property
        Public ReadOnly Property RGKOST02_CMERKVALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _RGKOST02_CMERKVALUEColumn
            End Get
        End Property
        Public ReadOnly Property RGKOST02_CMERKDTColumn() As ModelColumn(Of Date, Date)
            Get
                Return _RGKOST02_CMERKDTColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' The inner row must be an RGKOST02Row; a row of another type fails the CType with an
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New RGKOST02RowView(Me, CType(innerRow, RGKOST02Table.RGKOST02Row))
        End Function
        ''' <summary>
        ''' Gives RGKOST02RowView as the row type, matching the wrappers NewRow builds.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(RGKOST02RowView)
            End Get
        End Property

        Partial Public Class RGKOST02RowView
            Inherits ModelRowView
            ''' <summary>
            ''' Each accessor casts _container to RGKOST02View; NewRow passes Me as the container,
            ''' so the cast holds for row views built there. The DisplayName keeps the bare column
            ''' name without the prefix.
            ''' </summary>
            <DisplayName("CMERKID")>
            Public Property RGKOST02_CMERKID As String
                Get
                    Return MyBase.Get(CType(_container, RGKOST02View).RGKOST02_CMERKIDColumn)
                End Get
                Set(value As String)
                    MyBase.Set(CType(_container, RGKOST02View).RGKOST02_CMERKIDColumn, value)
                End Set
            End Property
            <DisplayName("CMERKVALUE")>
            Public Property RGKOST02_CMERKVALUE As String
                Get
                    Return MyBase.Get(CType(_container, RGKOST02View).RGKOST02_CMERKVALUEColumn)
                End Get
                Set(value As String)
                    MyBase.Set(CType(_container, RGKOST02View).RGKOST02_CMERKVALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The date accessors go through the view's Date-typed column, so values move as Date
            ''' with no string conversion.
            ''' </summary>
            <DisplayName("CMERKDT")>
            Public Property RGKOST02_CMERKDT As Date
                Get
                    Return MyBase.Get(CType(_container, RGKOST02View).RGKOST02_CMERKDTColumn)
                End Get
                Set(value As Date)
                    MyBase.Set(CType(_container, RGKOST02View).RGKOST02_CMERKDTColumn, value)
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Nested table holding the RGKOST02 rows, which the TableKind property marks as a
        ''' sub-table.
        ''' </summary>
        Public Class RGKOST02Table
            Inherits ObroFen.Data.Specialized.ModelTable
#Region "columns"
            ''' <summary>
            ''' PKEY is the only column flagged IsPKey; InitRow fills it for each new row.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' IDX is the only column given a non-Nothing default, 0.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly CMERKIDColumn As New ModelColumn(Of String)("CMERKID", Nothing)
            Public ReadOnly CMERKVALUEColumn As New ModelColumn(Of String)("CMERKVALUE", Nothing)
            Public ReadOnly CMERKDTColumn As New ModelColumn(Of Date)("CMERKDT", Nothing)
#End Region

            'Protected conversion constructor for Clone
            Protected Sub New()
                MyBase.New("RGKOST02")

                ' AddColumns runs before InitClass in both constructors, so all seven columns are
                ' already in Columns when InitClass is called.
                AddColumns()
                InitClass()
            End Sub

            'dependent constructor for Child-relation
            Public Sub New(parentTable As RGKOView.RGKOTable)
                ' Creates the table as a child of an RGKOTable; the parameterless constructor
                ' above passes no parent table.
                MyBase.New("RGKOST02", parentTable)

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts from the parameterless constructor, so it has its own column
                ' set and no parent table before InitClone acts on it.
                Return InitClone(New RGKOST02Table())
            End Function

            ''' <summary>
            ''' Columns are added in a fixed order: PKEY, REFPKEY, REFPKEYMAIN, IDX, CMERKID,
            ''' CMERKVALUE, CMERKDT.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(CMERKIDColumn)
                Columns.Add(CMERKVALUEColumn)
                Columns.Add(CMERKDTColumn)
            End Sub

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' With no parent row, parentRelation is ignored and the view covers the table as a
                ' whole.
                If parentRow Is Nothing Then
                    Return New RGKOST02View(Me)
                ElseIf TypeOf parentRow Is RGKOView.RGKORowView Then
                    Return New RGKOST02View(CType(parentRow, RGKOView.RGKORowView), parentRelation)
                ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
                    Return New RGKOST02View(CType(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
                ElseIf TypeOf parentRow Is RGKOST02View.RGKOST02RowView Then
                    Return New RGKOST02View(CType(parentRow, RGKOST02View.RGKOST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is RGKOST02View.RGKOST02Table.RGKOST02Row Then
                    Return New RGKOST02View(CType(parentRow, RGKOST02View.RGKOST02Table.RGKOST02Row), parentRelation)
                Else
                    ' Any other parent type falls to the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' For example, a new row whose RowIdentifier is "R1" leaves InitRow with PKEY
                ' "R1", so its key is set before any caller sees it.
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Rows made here always pass through InitRow, so a row built with New RGKOST02Row
                ' directly gets no key.
                Return InitRow(New RGKOST02Row(Me))
            End Function

            Public Class RGKOST02Row
                Inherits ObroFen.Data.ModelRow
                Public Sub New(table As RGKOST02Table)
                    MyBase.New(table)
                End Sub
                ''' <summary>
                ''' Each property casts _container to RGKOST02Table and uses that table's column
                ''' field, so a row only works inside the RGKOST02Table it was built with.
                ''' </summary>
                Public Overloads Property PKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, RGKOST02Table).PKEYColumn, value)
                    End Set
                End Property
                Public Overloads Property REFPKEY() As String
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, RGKOST02Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Overloads Property REFPKEYMAIN() As String
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, RGKOST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Overloads Property IDX() As Integer
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(CType(_container, RGKOST02Table).IDXColumn, value)
                    End Set
                End Property
                Public Overloads Property CMERKID() As String
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).CMERKIDColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, RGKOST02Table).CMERKIDColumn, value)
                    End Set
                End Property
                Public Overloads Property CMERKVALUE() As String
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).CMERKVALUEColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(CType(_container, RGKOST02Table).CMERKVALUEColumn, value)
                    End Set
                End Property
                Public Overloads Property CMERKDT() As Date
                    Get
                        Return MyBase.Get(CType(_container, RGKOST02Table).CMERKDTColumn)
                    End Get
                    Set(value As Date)
                        MyBase.Set(CType(_container, RGKOST02Table).CMERKDTColumn, value)
                    End Set
                End Property

            End Class

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    ' Names the typed RGKOST02Row as the table's row class, the same type NewRow
                    ' builds.
                    Return GetType(RGKOST02View.RGKOST02Table.RGKOST02Row)
                End Get
            End Property
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' Marks the table as a sub-table, in line with the constructor that takes an
                    ' RGKOTable as parent.
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
        End Class

    End Class
End Namespace
