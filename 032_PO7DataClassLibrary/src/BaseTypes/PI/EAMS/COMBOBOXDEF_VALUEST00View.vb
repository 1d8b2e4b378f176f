' Declares a model view over the COMBOBOXDEF_VALUEST00 table with two string data columns,
' BEZEICHNUNG and PKEY, together with the nested table class, its typed row and the typed row
' view. The table registers the data columns plus three ¤ bookkeeping columns, and its CreateView
' picks a view constructor from the runtime type of the parent row. The view's CreateColumns
' override fetches that table from _tables and wraps each data column in a prefixed view column.
' NewRow wraps each table row in a COMBOBOXDEF_VALUEST00RowView, whose properties read and write
' through those view columns. New table rows get their primary key from their RowIdentifier in
' InitRow.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports PatConstants

Namespace BaseTypes.PI.EAMS
''' <summary>
''' The view is named COMBOBOXDEF_COMBOBOXDEF_VALUEST00 in every constructor, while CreateColumns
''' looks the table up as COMBOBOXDEF_VALUEST00. The two strings are independent, so renaming one
''' does not rename the other.
''' </summary>
Public Class COMBOBOXDEF_VALUEST00View
    Inherits ObroFen.Data.Specialized.ModelView

    '=> Deklaration aller Columns der View
    Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' These view-level wrappers are assigned only in CreateColumns. Until it has run, they and the
    ''' Column properties below return Nothing.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)

#Region "ConstructorSection"

    ''' <summary>
    ''' Builds an unparented view over the whole table, which CreateView uses when it gets no parent
    ''' row.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
    End Sub

    ''' <summary>
    ''' The four parent-row overloads differ only in the static type of parentRow, and all pass the
    ''' same view name and relation to the base. CreateView calls exactly one of them for each
    ''' parent type it recognises.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub

#End Region

#Region "Property Section"
    ''' <summary>
    ''' DirectCast throws InvalidCastException here if the table stored under this key is of another
    ''' type. Each view column wraps a table column under a name prefixed with the table name, e.g.
    ''' BEZEICHNUNG becomes COMBOBOXDEF_VALUEST00_BEZEICHNUNG.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim mt = DirectCast(_tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)

        _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", mt.BEZEICHNUNGColumn)
        Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
        _COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", mt.PKEYColumn)
        Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
    End Sub

    Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST00_PKEYColumn
        End Get
    End Property
#End Region

#Region "NewRowSection"
    ''' <summary>
    ''' innerRow must be a COMBOBOXDEF_VALUEST00Row of the nested table class; any other non-Nothing
    ''' row type throws InvalidCastException at the DirectCast.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST00RowView(Me, DirectCast(innerRow, PO7DataClassLibrary.BaseTypes.PI.EAMS.COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST00RowView)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Owns the actual column objects. The view wraps only BEZEICHNUNGColumn and PKEYColumn, so the
    ''' ¤ columns from AddColumns have no view counterpart.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST00Table
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' Created once per table instance and registered in AddColumns. Rows reach them through
        ''' these fields rather than by name.
        ''' </summary>
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG")
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY")

#Region "Constructor"
        ''' <summary>
        ''' This parentless constructor is also what Clone uses. AddColumns runs before InitClass,
        ''' so the columns already exist when InitClass is called.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST00")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy is created with the parentless constructor and so starts with its own fresh
        ''' column objects. The result of InitClone is what gets returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEF_VALUEST00Table)
        End Function

        ''' <summary>
        ''' Adds the two data columns, each tagged with its role under ColFunction. It then adds
        ''' three ¤ columns: a row GUID flagged IsPKey (the only column flagged here), the parent
        ''' row's GUID, and an integer row index.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(BEZEICHNUNGColumn)
            BEZEICHNUNGColumn.ExtendedProperties.Item("ColFunction") = "DESC"
            Columns.Add(PKEYColumn)
            PKEYColumn.ExtendedProperties.Item("ColFunction") = "KEY"

            Columns.Add(New GuidColumn("¤RowIdentifier") With {.IsPKey = True})
            ' The lookup by table and column name runs after the Add, so it finds the column just
            ' registered and marks it as holding GUIDs.
            Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True

            Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
            Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True

            Columns.Add(New ModelColumn(Of Integer)("¤RowIndex"))
        End Sub

        ''' <summary>
        ''' The checks run in order and the first matching type wins. Both COMBOBOXDEF parents and
        ''' rows of this table's own type are accepted, each as a view row or as a table row.
        ''' Example: a COMBOBOXDEFRowView parent goes to the second constructor with the given
        ''' relation, and an unrecognised type falls through to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST00View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function

        ''' <summary>
        ''' Copies the row's RowIdentifier into the primary-key column, so each row created by
        ''' NewRow has its key filled before it is returned.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00Row)
            End Get
        End Property

        ''' <summary>
        ''' Reports Standard in every case, whether or not the table was built with a parent.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return Global.PatConstants.enumTableKind.Standard
            End Get
        End Property
#End Region

        ''' <summary>
        ''' Each property casts _container to COMBOBOXDEF_VALUEST00Table before reading or writing
        ''' the column field, so the row must belong to a table of that type.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                MyBase.New(table)
            End Sub

            Public Property [BEZEICHNUNG]() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property [PKEY]() As String
                Get
                    Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                End Set
            End Property
        End Class
    End Class

    Partial Public Class COMBOBOXDEF_VALUEST00RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows the bare column name while the property name carries the table prefix.
        ''' Getter and setter cast _container to COMBOBOXDEF_VALUEST00View, so the row view must sit
        ''' in such a view.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("PKEY")>
        Public Property COMBOBOXDEF_VALUEST00_PKEY() As String
            Get
                Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
            End Get
            Set(ByVal value As String)
                [Set](DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
            End Set
        End Property
    End Class
End Class
End Namespace
