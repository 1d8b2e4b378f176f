' Gives COMBOBOXDEF rows a child table with string columns Farbe and ID, plus row GUID, parent
' GUID and row index columns, and a view over it with typed row wrappers. The nested table adds
' and tags the columns and gives each new row a key equal to its row identifier. Its CreateView
' chooses a view constructor by the parent row's type. CreateColumns in the view then fetches the
' table by name and wraps Farbe and ID in prefixed view columns. Those view columns are the ones
' the row view's Farbe and ID properties use for reading and writing.
Imports ObroFen


Namespace BaseTypes.PO.ASSE

Partial Public Class COMBOBOXDEF_VALUEST01View
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Wrapper fields filled only by CreateColumns; until then the column properties return Nothing
    ''' and the row view's accessors have no column to use.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST01_IDColumn As Data.Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Unparented view; CreateView uses it when the parent row is Nothing, and all constructors
    ''' share one view name.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
    End Sub
    ''' <summary>
    ''' Parented views: each overload takes one of the four parent row types CreateView tests for,
    ''' together with the relation that links it.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub


    ''' <summary>
    ''' A row of this same table may act as parent, matching the fourth and fifth branches of
    ''' CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
    End Sub


    Protected Overrides Sub CreateColumns()
        ' Key must match the name the table passes to its base constructor; a different table type
        ' under that key makes DirectCast throw.
        Dim t = DirectCast(_tables("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)

        ' Farbe becomes view column COMBOBOXDEF_VALUEST01_Farbe, and ID follows as
        ' COMBOBOXDEF_VALUEST01_ID; the two Nothing arguments are passed unchanged.
        _COMBOBOXDEF_VALUEST01_FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
            "COMBOBOXDEF_VALUEST01_Farbe",
            t.FarbeColumn,
            Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)
        _COMBOBOXDEF_VALUEST01_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)(
            "COMBOBOXDEF_VALUEST01_ID",
            t.IDColumn,
            Nothing, Nothing)
        Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
    End Sub


    Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST01_FarbeColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn() As Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST01_IDColumn
        End Get
    End Property


    ''' <summary>
    ''' Each inner row is returned as the typed row view named by RowType.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, innerRow)
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView)
        End Get
    End Property


    Partial Class COMBOBOXDEF_VALUEST01Table
        Inherits Data.Specialized.ModelTable

        ''' <summary>
        ''' These column instances are the ones AddColumns registers and the row's Farbe and ID
        ''' properties read, so replacing a field would split them apart.
        ''' </summary>
        Public ReadOnly FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
        Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")


        ''' <summary>
        ''' Used only by Clone, this constructor has no parent table but still adds every column.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST01")
            Me.AddColumns()
            Me.InitClass()
        End Sub
        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
            Me.AddColumns()
            Me.InitClass()
        End Sub
        ''' <summary>
        ''' InitClone on this table fills a fresh instance that already holds the full column set.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return Me.InitClone(New COMBOBOXDEF_VALUEST01Table())
        End Function

        ''' <summary>
        ''' Farbe is tagged ColFunc_Color and ID ColFunc_Key, then the same three system columns
        ''' follow: row GUID, parent GUID and an integer row index.
        ''' </summary>
        Protected Sub AddColumns()
            Me.Columns.Add(FarbeColumn)
            Me.FarbeColumn.ExtendedProperties(PatConstants.csColExtendedPropertyColFunction) = PatConstants.ColFunc_Color
            Me.Columns.Add(IDColumn)
            Me.IDColumn.ExtendedProperties(PatConstants.csColExtendedPropertyColFunction) = PatConstants.ColFunc_Key

            ' The row identifier is the one column here created with IsPKey set.
            Me.Columns.Add(New ObroFen.Data.GuidColumn(PatConstants.GCH_RowIdentifier) With {.IsPKey = True})
            ' Looks the column up again by name to mark it as a GUID column.
            Me.Columns(PatConstants.GCH_RowIdentifier).ExtendedProperties.Item(PatConstants.ExtendedProperty_IsGuidColumn) = True

            ' Parent row GUID, marked as a GUID column but not as a key.
            Me.Columns.Add(New ObroFen.Data.GuidColumn(PatConstants.GCH_ParentRowIdentifier))
            Me.Columns(PatConstants.GCH_ParentRowIdentifier).ExtendedProperties.Item(PatConstants.ExtendedProperty_IsGuidColumn) = True

            ' Integer column under the GCH_RowIndex name, registered with no extended properties.
            Me.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)(PatConstants.GCH_RowIndex))
        End Sub


        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, _
                                             ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            ' Checked in order, so Nothing never reaches a TypeOf test; for example, a
            ' COMBOBOXDEF_VALUEST01RowView parent goes to the fourth branch, and an unknown row
            ' type ends in MyBase.CreateView.
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST01View(Me)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
            ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            ' The base setup must run before the key copy; afterwards the primary key column holds
            ' the same value as RowIdentifier.
            MyBase.InitRow(result)
            result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            ' Creating the row through InitRow means no caller receives a row without its key.
            Return Me.InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.infoTable
            End Get
        End Property


        Partial Public Class COMBOBOXDEF_VALUEST01Row
            Inherits ObroFen.Data.ModelRow


            ''' <summary>
            ''' The row keeps its table as _container, which Farbe and ID cast back to this table
            ''' type; DirectCast throws for any other container.
            ''' </summary>
            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
                MyBase.New(table)
            End Sub


            Public Property Farbe() As String
                Get
                    ' Reads the table-level Farbe column, not the prefixed view column the row
                    ' view uses.
                    Return MyBase.Get(DirectCast(Me._container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).FarbeColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(Me._container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return MyBase.Get(DirectCast(Me._container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(Me._container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).IDColumn, value)
                End Set
            End Property


        End Class
    End Class


    Partial Public Class COMBOBOXDEF_VALUEST01RowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' DisplayName shows Farbe rather than the prefixed property name; the value passes through
        ''' the view column after _container is cast to the view.
        ''' </summary>
        <System.ComponentModel.DisplayName("Farbe")> Public Property COMBOBOXDEF_VALUEST01_Farbe() As String
            Get
                Return MyBase.Get(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("ID")> Public Property COMBOBOXDEF_VALUEST01_ID() As String
            Get
                ' The view column is narrowed to ModelColumn(Of String) for the base Get and Set;
                ' it is Nothing until the view has run CreateColumns.
                Return MyBase.Get(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                MyBase.Set(DirectCast(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
            End Set
        End Property


    End Class

End Class

End Namespace
