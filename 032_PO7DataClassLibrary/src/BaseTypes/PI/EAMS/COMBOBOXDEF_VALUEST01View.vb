' Declares a model view over the COMBOBOXDEF_VALUEST01 table with two string data columns, Farbe
' and ID, together with the nested table class, its typed row and the typed row view. The table
' registers the data columns plus three ¤ bookkeeping columns, and its CreateView chooses a view
' constructor by the runtime type of the parent row. The view's CreateColumns override fetches the
' table from _tables and wraps each data column under a prefixed name. NewRow wraps table rows in
' COMBOBOXDEF_VALUEST01RowView objects, whose properties go through those wrappers. InitRow seeds
' each new row's primary key from its RowIdentifier.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.PI.EAMS
''' <summary>
''' Every constructor names the view COMBOBOXDEF_COMBOBOXDEF_VALUEST01, whereas CreateColumns looks
''' the table up as COMBOBOXDEF_VALUEST01. Changing one string does not change the other.
''' </summary>
Public Class COMBOBOXDEF_VALUEST01View
    Inherits ObroFen.Data.Specialized.ModelView

    '=> Deklaration aller Columns der View
    Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' Both wrapper fields are set only by CreateColumns. Before that they, and the properties
    ''' returning them, are Nothing.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)

#Region "ConstructorSection"

    ''' <summary>
    ''' Builds an unparented view over the whole table, which CreateView chooses when parentRow is
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
    End Sub

    ''' <summary>
    ''' The parent-row overloads differ only in the declared type of parentRow, and each forwards
    ''' the same view name and relation to the base. CreateView calls one per recognised parent
    ''' type.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub

#End Region

#Region "Property Section"
    ''' <summary>
    ''' The DirectCast throws InvalidCastException if the entry under this key is not a
    ''' COMBOBOXDEF_VALUEST01Table. View column names are the table name plus the column name, e.g.
    ''' ID becomes COMBOBOXDEF_VALUEST01_ID.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mt = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)

        _COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", mt.FarbeColumn)
        Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)
        _COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", mt.IDColumn)
        Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
    End Sub

    Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST01_FarbeColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST01_IDColumn
        End Get
    End Property
#End Region

#Region "NewRowSection"
    ''' <summary>
    ''' Only COMBOBOXDEF_VALUEST01Row instances of the nested table class pass the DirectCast; any
    ''' other non-Nothing row throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST01RowView(Me, DirectCast(innerRow, PO7DataClassLibrary.BaseTypes.PI.EAMS.COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST01RowView)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Holds the real column objects. Only FarbeColumn and IDColumn get view wrappers, and the ¤
    ''' columns stay internal to the table.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' One instance of each per table, registered in AddColumns and reached by the typed row
        ''' through these fields.
        ''' </summary>
        Public ReadOnly FarbeColumn As New ModelColumn(Of String)("Farbe")
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")

#Region "Constructor"
        ''' <summary>
        ''' Clone builds its copy with this parentless constructor. AddColumns precedes InitClass so
        ''' that the columns exist by the time InitClass runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST01")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The fresh instance from the parentless constructor is handed to InitClone, and
        ''' InitClone's result is returned as the copy.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEF_VALUEST01Table)
        End Function

        ''' <summary>
        ''' Registers Farbe with ColFunction COLOR and ID with ColFunction KEY. It then registers a
        ''' row GUID flagged IsPKey (the only flagged column here), a parent-row GUID and an integer
        ''' row index, all named with a leading ¤.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(FarbeColumn)
            FarbeColumn.ExtendedProperties.Item("ColFunction") = "COLOR"
            Columns.Add(IDColumn)
            IDColumn.ExtendedProperties.Item("ColFunction") = "KEY"

            Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
            ' Looking the column up by table and column name only works after the Add above, and
            ' it marks the just-registered column as a GUID column.
            Column("COMBOBOXDEF_VALUEST01", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

            Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
            Column("COMBOBOXDEF_VALUEST01", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True

            Columns.Add(New ModelColumn(Of Integer)("¤RowIndex"))
        End Sub

        ''' <summary>
        ''' Type checks are evaluated top to bottom and the first match decides. Parents may be
        ''' COMBOBOXDEF rows or rows of this same table, each as a view row or a table row. Example:
        ''' a COMBOBOXDEF_VALUEST01Row parent reaches the last branch, while any unlisted type falls
        ''' back to MyBase.CreateView.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST01View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01RowView Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Writes the row's own RowIdentifier into the primary-key column, so a row from NewRow
        ''' already carries its key when returned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01Row)
            End Get
        End Property

        ''' <summary>
        ''' Always Standard, independent of which constructor built the table.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.Standard
            End Get
        End Property
#End Region

        ''' <summary>
        ''' The accessors cast _container to COMBOBOXDEF_VALUEST01Table, so a row placed in any
        ''' other container fails on its first property access.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
                MyBase.New(table)
            End Sub

            Public Property [Farbe]() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
                End Set
            End Property

            Public Property [ID]() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The displayed name drops the table prefix that the property name has. Access goes
        ''' through the view's column, so _container must be a COMBOBOXDEF_VALUEST01View.
        ''' </summary>
        <System.ComponentModel.DisplayName("Farbe")>
        Public Property COMBOBOXDEF_VALUEST01_Farbe() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ID")>
        Public Property COMBOBOXDEF_VALUEST01_ID() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
