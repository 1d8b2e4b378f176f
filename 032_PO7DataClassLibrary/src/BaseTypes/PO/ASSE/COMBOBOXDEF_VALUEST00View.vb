' Maps a child table of COMBOBOXDEF rows into a view whose row wrappers expose string values as
' typed properties. The table holds BEZEICHNUNG and PKEY plus row GUID, parent GUID and row index
' columns. The nested table defines and tags these columns, creates rows whose primary key is set
' to their row identifier, and in CreateView picks a view constructor from the parent row's type.
' The view's CreateColumns then finds this table by name and wraps each data column in a prefixed
' view column, which the row view's properties read and write.
Imports ObroFen



Namespace BaseTypes.PO.ASSE


Partial Public Class COMBOBOXDEF_VALUEST00View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' View-level wrapper of the table's BEZEICHNUNG column; it stays Nothing until CreateColumns
    ''' assigns it, and the property and row-view accessors below all go through this field.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds a view over the table with no parent row, which is the branch CreateView takes when
    ''' it gets Nothing; every constructor passes the same view name to the base.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
    End Sub

    ''' <summary>
    ''' Builds a view tied through a relation to one parent COMBOBOXDEF row view; the overloads
    ''' after it differ only in the parent's type, so CreateView can hand over each kind of row
    ''' after a single DirectCast.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub


    ''' <summary>
    ''' Accepts a row view of this same table as parent, so the view can also be opened from a
    ''' COMBOBOXDEF_VALUEST00 row through a relation.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
    End Sub


    Protected Overrides Sub CreateColumns()
        ' Looks the table up under the same name that the table's constructors pass to their base;
        ' DirectCast throws if the entry found there is another table type.
        Dim t = DirectCast(_tables("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)

        ' Wraps the table's BEZEICHNUNG column as view column COMBOBOXDEF_VALUEST00_BEZEICHNUNG;
        ' the row view reaches it through the matching property rather than by name, and the two
        ' Nothing arguments are passed as they stand.
        _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
            "COMBOBOXDEF_VALUEST00_BEZEICHNUNG",
            t.BEZEICHNUNGColumn,
            Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
        _COMBOBOXDEF_VALUEST00_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
            "COMBOBOXDEF_VALUEST00_PKEY",
            t.PKEYColumn,
            Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
    End Sub


    Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST00_PKEYColumn
        End Get
    End Property


    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        ' Wraps each inner row in the typed row view, which is the type RowType reports, so rows
        ' of this view can be cast to COMBOBOXDEF_VALUEST00RowView.
        Return New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
        End Get
    End Property



    Partial Class COMBOBOXDEF_VALUEST00Table
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' Each table instance creates these column objects once; AddColumns puts these same
        ''' instances into Columns, and the row properties read through them.
        ''' </summary>
        Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")


        ''' <summary>
        ''' Parameterless form used by Clone; it adds the same columns but takes no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST00")
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' The copy starts as an empty instance with all columns already added, and InitClone on
        ''' this table fills and returns it.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New COMBOBOXDEF_VALUEST00Table())
        End Function

        ''' <summary>
        ''' The order fixes column positions: the two data columns come first, tagged with their
        ''' function (ColFunc_Desc, ColFunc_Key), then the row GUID, parent GUID and row index
        ''' system columns.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(BEZEICHNUNGColumn)
            Me.BEZEICHNUNGColumn.ExtendedProperties(PatConstants.csColExtendedPropertyColFunction) = PatConstants.ColFunc_Desc
            Me.Columns.Add(PKEYColumn)
            Me.PKEYColumn.ExtendedProperties(PatConstants.csColExtendedPropertyColFunction) = PatConstants.ColFunc_Key

            ' IsPKey is set here and on no other column of this table.
            Me.Columns.Add(New ObroFen.Data.GuidColumn(PatConstants.GCH_RowIdentifier) With {.IsPKey = True})
            ' After adding the column, looks it up again by column name to set the GUID
            ' flag on it.
            Me.Columns(PatConstants.GCH_RowIdentifier).ExtendedProperties.Item(PatConstants.ExtendedProperty_IsGuidColumn) = True

            ' Parent row GUID, flagged as a GUID column like the row identifier but not as a key.
            Me.Columns.Add(New ObroFen.Data.GuidColumn(PatConstants.GCH_ParentRowIdentifier))
            Me.Columns(PatConstants.GCH_ParentRowIdentifier).ExtendedProperties.Item(PatConstants.ExtendedProperty_IsGuidColumn) = True

            Me.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)(PatConstants.GCH_RowIndex))
        End Sub


        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                                             ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Tests run in order. No parent gives the unparented view. A COMBOBOXDEF row view or
            ' row, or a row view or row of this table, picks the matching constructor. Any other
            ' row type falls back to the base. Example: a COMBOBOXDEFTable.COMBOBOXDEFRow parent
            ' fails the first two tests and lands in the third branch.
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST00View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' Base initialisation runs first; the primary key column then receives the row's
            ' RowIdentifier, so a new row's key equals its identifier from the start.
            MyBase.InitRow(result)
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Rows made here always pass through InitRow, so their key is already set when the
            ' caller gets them.
            Return Me.InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.infoTable
            End Get
        End Property


        Partial Public Class COMBOBOXDEF_VALUEST00Row
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' The row is bound to its table; the properties below cast _container back to this
            ''' table type to reach its column fields.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
                MyBase.New(table)
            End Sub


            Public Property BEZEICHNUNG() As String
                Get
                    ' DirectCast throws if the row's container is not a
                    ' COMBOBOXDEF_VALUEST00Table.
                    Return MyBase.Get(DirectCast(Me._container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(Me._container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property PKEY() As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(Me._container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                End Set
            End Property


        End Class
    End Class


    Partial Public Class COMBOBOXDEF_VALUEST00RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows the bare column name BEZEICHNUNG instead of the prefixed property
        ''' name; the value goes through the view's wrapped column, found by casting _container to
        ''' the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("BEZEICHNUNG")> Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG() As String
            Get
                ' The view column is cast to the single-type ModelColumn(Of String) that the base
                ' Get takes; it is Nothing until the view's CreateColumns has run.
                Return MyBase.Get(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("PKEY")> Public Property COMBOBOXDEF_VALUEST00_PKEY() As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

End Class

End Namespace
