' Defines a view over a child table of combo-box definition entries, each holding a Farbe string
' and an Eintrag string. The nested table class stores those two columns plus hidden GUID row and
' parent-row identifiers and a row index. The view maps its own prefixed columns onto the table's
' columns. CreateView picks a view constructor by the runtime type of the parent row. The view's
' NewRow wraps each table row in a row view whose properties read and write through the view
' columns. Every view constructor passes the relation name "COMBOBOXDEF_COMBOBOXDEF_VALUEST02" to
' the base.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports ObroFen.Factories
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PI.CUBE
Public Class COMBOBOXDEF_VALUEST02View 
    Inherits ObroFen.Data.Specialized.ModelView
    #Region "Ctor"
    ''' <summary>
    ''' Builds an unparented view straight over the table; CreateView uses this overload when no
    ''' parent row is given.
    ''' </summary>
    Public Sub New(mt As COMBOBOXDEF_VALUEST02Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
    End Sub

    ''' <summary>
    ''' This and the next three overloads bind the view to one parent row through the given
    ''' relation. They accept either a row view or a raw table row, with either COMBOBOXDEF or this
    ''' same type as the parent, matching the four typed branches in CreateView.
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
    #End Region

    #Region "Create Columns"
    Protected Overrides Sub CreateColumns()
         
        ' The table is looked up by its registered name. If it is absent, CreateColumns returns
        ' early and both column fields stay Nothing, so the column properties and the row-view
        ' accessors below get Nothing.
        Dim mtControl As COMBOBOXDEF_VALUEST02Table = CType(_tables("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
        If mtControl Is Nothing Then Return
        
            ' The view column is named with the table prefix and is backed by the table's
            ' FarbeColumn, so reads and writes through it reach the stored value.
            _COMBOBOXDEF_VALUEST02_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", mtControl.FarbeColumn, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)
        
            _COMBOBOXDEF_VALUEST02_EintragColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", mtControl.EintragColumn, Nothing)
            Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)
    End Sub
    Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST02_FarbeColumn
        End Get
    End Property
    Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn As ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST02_EintragColumn
        End Get
    End Property
    #End Region

    #Region "NewRowView"
    ''' <summary>
    ''' The base supplies the inner table row; the CType requires it to be a
    ''' COMBOBOXDEF_VALUEST02Row, or it throws InvalidCastException.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST02RowView)
        End Get
    End Property
    
    #End Region

    #Region "View ModelTable"
Public Class COMBOBOXDEF_VALUEST02Table 
    Inherits ObroFen.Data.Specialized.ModelTable
    ''' <summary>
    ''' These column instances are the ones the row's typed properties pass to Get and Set, after
    ''' casting _container back to this table.
    ''' </summary>
    Public ReadOnly FarbeColumn As New ModelColumn(Of String)("Farbe", Nothing)
    Public ReadOnly EintragColumn As New ModelColumn(Of String)("Eintrag", Nothing)

    #Region "Ctor's"
    ''' <summary>
    ''' Used by Clone to get an empty instance for InitClone to fill. Both constructors add columns
    ''' before calling InitClass.
    ''' </summary>
    Protected Sub New()
        MyBase.New("COMBOBOXDEF_VALUEST02")
        AddColumns()
        InitClass()
    End Sub
    ''' <summary>
    ''' Attaches this table as a child of the COMBOBOXDEF table.
    ''' </summary>
    Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
        MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
        AddColumns()
        InitClass()
    End Sub
    #End Region

    #Region"Clone"
    Public Overrides Function Clone() As ObroFen.Data.ModelTable
        Return InitClone(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table())
    End Function
    #End Region

    #Region "Add Columns"
    Protected Sub AddColumns()
        
        Me.Columns.Add(FarbeColumn)
        ' The ColFunction extended property tags Farbe as COMBOBOXITEMCOLOR and Eintrag as
        ' COMBOBOXITEM, for code that reads these tags.
        FarbeColumn.ExtendedProperties.Item("ColFunction") = "COMBOBOXITEMCOLOR"
         
        Me.Columns.Add(EintragColumn)
        EintragColumn.ExtendedProperties.Item("ColFunction") = "COMBOBOXITEM"
         
        ' The GUID row identifier is the primary key; InitRow copies each new row's RowIdentifier
        ' into it.
        Me.Columns.Add(New GuidColumn("¤RowIdentifier") With {
            .IsPKey = True})
        Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
        ' The parent-row GUID is not a key. The integer ¤RowIndex column that follows defaults to
        ' 0.
        Me.Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
        Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
        Me.Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))
    End Sub


    #End Region

    #Region "CreateView"
    ''' <summary>
    ''' Example: a Nothing parent gives an unparented view, and a COMBOBOXDEFRowView parent gives a
    ''' view linked through parentRelation. Parent types matching none of the four branches fall
    ''' through to the base implementation.
    ''' </summary>
    Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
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
        Else
            Return MyBase.CreateView(parentRelation, parentRow)
        End If
    End Function
    #End Region

    #Region "InitRow & NewRow"
    Protected Overrides Function InitRow(result As ModelRow) As ModelRow
        ' The primary-key column must hold the row's own identifier, so every row from NewRow is
        ' keyed by its RowIdentifier.
        result.Item(PrimaryKeyColumn) = result.RowIdentifier
        Return result
    End Function

    Public Overrides Function NewRow() As ModelRowBase
        ' Rows are created as the typed row class so that the Farbe and Eintrag accessors can cast
        ' their container to this table.
        Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
    End Function
    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST02Row)
        End Get
    End Property
    Public Overrides ReadOnly Property TableKind As enumTableKind
        Get
            ' Marks this table as a view table, not a stored base table.
            Return enumTableKind.ViewTable
        End Get
    End Property
    #End Region

    #Region "View ModelRow"
''' <summary>
''' Provides typed access to a single table row. Its container must be a COMBOBOXDEF_VALUEST02Table,
''' because each accessor casts _container to that type.
''' </summary>
Public Class COMBOBOXDEF_VALUEST02Row 
    Inherits ModelRow
    Public Sub New(table As COMBOBOXDEF_VALUEST02Table)
        MyBase.New(table)
    End Sub
    Public Property Farbe As String
        Get
            ' Reads through the table's FarbeColumn instance rather than by column name.
            Return [Get](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).FarbeColumn)
        End Get
        Set(Value As String)
            [Set](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).FarbeColumn, Value)
        End Set
    End Property
    
    Public Property Eintrag As String
        Get
            ' Same pattern as Farbe, using EintragColumn.
            Return [Get](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).EintragColumn)
        End Get
        Set(Value As String)
            [Set](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02Table).EintragColumn, Value)
        End Set
    End Property
    
End Class
    #End Region

End Class
    #End Region

    #Region "View ModelRowView"
Partial Public Class COMBOBOXDEF_VALUEST02RowView 
    Inherits ModelRowView

    #Region "Column Farbe"
    ''' <summary>
    ''' DisplayName shows the short label "Farbe" in place of the prefixed property name. The value
    ''' goes through the view column, which maps to the table's Farbe column.
    ''' </summary>
    <System.ComponentModel.DisplayName("Farbe")>
    Public Property COMBOBOXDEF_VALUEST02_Farbe As String
        Get
            Return [Get](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
        End Get
        Set(Value As String)
            [Set](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, Value)
        End Set
    End Property
    #End Region
    #Region "Column Eintrag"
    ''' <summary>
    ''' Shows the label "Eintrag"; reads and writes go through the view's Eintrag column in the same
    ''' way.
    ''' </summary>
    <System.ComponentModel.DisplayName("Eintrag")>
    Public Property COMBOBOXDEF_VALUEST02_Eintrag As String
        Get
            Return [Get](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
        End Get
        Set(Value As String)
            [Set](Of String)(CType(Me._container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, Value)
        End Set
    End Property
    #End Region

End Class 
    #End Region

End Class
End Namespace
