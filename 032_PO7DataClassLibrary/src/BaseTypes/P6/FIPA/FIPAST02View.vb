' Defines a model view over one sub-table of six columns, and exposes only its LANGUAGE and
' PATTERN columns as view columns. The nested table registers its columns in a fixed order and
' creates rows whose primary key is filled from the row identifier. CreateView chooses a view
' constructor from the runtime type of the parent row. The row view reads and writes through the
' view's projected columns, which CreateColumns builds from the table stored under "FIPAST02".
' Those columns are Nothing until CreateColumns has run.
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.P6.FIPA

    Public Class FIPAST02View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Builds a view straight over a table instance with no parent row; CreateView takes this
        ''' path when parentRow is Nothing.
        ''' </summary>
        Sub New(ByVal mt As FIPAST02Table)
            MyBase.New("FIPA_FIPAST02", mt)
        End Sub

        ''' <summary>
        ''' These four overloads differ only in the static type of the parent row, and all pass the
        ''' same view name "FIPA_FIPAST02". Having a separate overload per type lets CreateView bind
        ''' each parent-row case at compile time.
        ''' </summary>
        Sub New(ByVal parentRow As FIPAView.FIPARowView, ByVal relation As ModelRelation)
            MyBase.New("FIPA_FIPAST02", parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As FIPAView.FIPATable.FIPARow, ByVal relation As ModelRelation)
            MyBase.New("FIPA_FIPAST02", parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As FIPAST02RowView, ByVal relation As ModelRelation)
            MyBase.New("FIPA_FIPAST02", parentRow, relation)
        End Sub

        Sub New(ByVal parentRow As FIPAST02Table.FIPAST02Row, ByVal relation As ModelRelation)
            MyBase.New("FIPA_FIPAST02", parentRow, relation)
        End Sub

        Public Class FIPAST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The only column flagged as primary key; its Nothing default is replaced in InitRow
            ''' for every row made by NewRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly LANGUAGEColumn As New ModelColumn(Of String)("LANGUAGE", Nothing)
            Public ReadOnly PATTERNColumn As New ModelColumn(Of String)("PATTERN", Nothing)
            Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
            ''' <summary>
            ''' The only non-string column, and the only one whose default is a value (0) rather
            ''' than Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' The parameterless form has no parent table and is protected; inside this file only
            ''' Clone uses it.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FIPAST02")
                ' Columns are put into the collection before InitClass is called, in both
                ' constructors.
                AddColumns()
                InitClass()
            End Sub

            Sub New(ByVal parentTable As FIPAView.FIPATable)
                MyBase.New("FIPAST02", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone starts from a parentless table, and InitClone fills it from this instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FIPAST02Table())
            End Function

            ''' <summary>
            ''' The order of Add calls sets the column order in Columns: PKEY first and IDX last.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(LANGUAGEColumn)
                Me.Columns.Add(PATTERNColumn)
                Me.Columns.Add(REFPKEYMAINColumn)
                Me.Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Checks run top to bottom and the first match wins. For example, a FIPARowView parent
            ''' goes to the overload taking FIPAView.FIPARowView. A parent of any other type, such
            ''' as a plain ModelRow, falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Dim view As ModelView
                If parentRow Is Nothing Then
                    view = New FIPAST02View(Me)
                ElseIf TypeOf parentRow Is FIPAView.FIPARowView Then
                    view = New FIPAST02View(CType(parentRow, FIPAView.FIPARowView), parentRelation)
                ElseIf TypeOf parentRow Is FIPAView.FIPATable.FIPARow Then
                    view = New FIPAST02View(CType(parentRow, FIPAView.FIPATable.FIPARow), parentRelation)
                ElseIf TypeOf parentRow Is FIPAST02RowView Then
                    view = New FIPAST02View(CType(parentRow, FIPAST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is FIPAST02Row Then
                    view = New FIPAST02View(CType(parentRow, FIPAST02Row), parentRelation)
                Else
                    view = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return view
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Copies the row's RowIdentifier into the primary key column, so PKEY is already
                ' set when NewRow returns.
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Every row this table creates is a FIPAST02Row passed through InitRow, which is
                ' why the row accessors can cast their container to FIPAST02Table.
                Return InitRow(New FIPAST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FIPAST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as a sub-table, unlike a top-level table kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Each accessor casts _container to FIPAST02Table to find its column. A row whose
            ''' container is any other type throws InvalidCastException on the first property
            ''' access.
            ''' </summary>
            Public Class FIPAST02Row
                Inherits ObroFen.Data.ModelRow

                Sub New(ByVal table As FIPAST02Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, FIPAST02Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, FIPAST02Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, FIPAST02Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, FIPAST02Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property LANGUAGE() As String
                    Get
                        Return [Get](CType(Me._container, FIPAST02Table).LANGUAGEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, FIPAST02Table).LANGUAGEColumn, value)
                    End Set
                End Property

                Public Property PATTERN() As String
                    Get
                        Return [Get](CType(Me._container, FIPAST02Table).PATTERNColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, FIPAST02Table).PATTERNColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN() As String
                    Get
                        Return [Get](CType(Me._container, FIPAST02Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, FIPAST02Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as Integer to match IDXColumn, so an unset value reads back as the column
                ''' default of 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](CType(Me._container, FIPAST02Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        [Set](CType(Me._container, FIPAST02Table).IDXColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class FIPAST02RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName gives this property the bound caption "LANGUAGE" rather than its
            ''' prefixed name. The value goes through the view column, which wraps the table's
            ''' LANGUAGEColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("LANGUAGE")> Public Property FIPAST02_LANGUAGE() As String
                Get
                    Return [Get](CType(Me._container, FIPAST02View).FIPAST02_LANGUAGEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, FIPAST02View).FIPAST02_LANGUAGEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Same pattern as FIPAST02_LANGUAGE, going through the view column built over the
            ''' table's PATTERNColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("PATTERN")> Public Property FIPAST02_PATTERN() As String
                Get
                    Return [Get](CType(Me._container, FIPAST02View).FIPAST02_PATTERNColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, FIPAST02View).FIPAST02_PATTERNColumn, value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Assigned only in CreateColumns; reading FIPAST02_LANGUAGEColumn before then returns
        ''' Nothing.
        ''' </summary>
        Protected _FIPAST02_LANGUAGEColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FIPAST02_LANGUAGEColumn() As ModelColumn(Of String, String)
            Get
                Return _FIPAST02_LANGUAGEColumn
            End Get
        End Property
        ''' <summary>
        ''' Like _FIPAST02_LANGUAGEColumn, this is Nothing until CreateColumns runs.
        ''' </summary>
        Protected _FIPAST02_PATTERNColumn As ModelColumn(Of String, String)
        Public ReadOnly Property FIPAST02_PATTERNColumn() As ModelColumn(Of String, String)
            Get
                Return _FIPAST02_PATTERNColumn
            End Get
        End Property

        Protected Overrides Sub CreateColumns()
            ' The key "FIPAST02" matches the name both table constructors pass to the base. The
            ' cast throws if that entry is not a FIPAST02Table.
            Dim tmpFIPAST02Table As FIPAST02Table = CType(Me._tables.Value("FIPAST02"), FIPAST02Table)
            ' The view column is named with the "FIPAST02_" prefix and wraps the table's own
            ' LANGUAGEColumn instance, so it refers to the same column the rows use.
            _FIPAST02_LANGUAGEColumn = New ModelColumn(Of String, String)("FIPAST02_LANGUAGE", tmpFIPAST02Table.LANGUAGEColumn, Nothing, Nothing)
            Me.Columns.Add(_FIPAST02_LANGUAGEColumn)
            ' Built over the same table instance as the LANGUAGE column, so both view columns
            ' refer to one table.
            _FIPAST02_PATTERNColumn = New ModelColumn(Of String, String)("FIPAST02_PATTERN", tmpFIPAST02Table.PATTERNColumn, Nothing, Nothing)
            Me.Columns.Add(_FIPAST02_PATTERNColumn)
        End Sub

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row must be a FIPAST02Row, or the CType throws; rows made by
            ' FIPAST02Table.NewRow meet this.
            Return New FIPAST02RowView(Me, CType(innerRow, FIPAST02Table.FIPAST02Row))
        End Function

        ''' <summary>
        ''' The table's RowType is FIPAST02Row, while the view reports FIPAST02RowView, the wrapper
        ''' that NewRow(innerRow) returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FIPAST02RowView)
            End Get
        End Property

    End Class

End Namespace
