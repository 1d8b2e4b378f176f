' Defines a typed data model for the COMBOBOXDEF_VALUEST00 table on top of the ObroFen.Data base
' classes. The nested table declares the BEZEICHNUNG and PKEY string columns plus the internal ¤
' columns, and its rows expose those columns as typed properties. CreateView builds a view either
' over the whole table or under a parent row. The view then rebuilds the two visible columns under
' prefixed names and wraps each inner row in a row view whose properties read and write through
' those view columns. The table's CreateView and the view's CreateColumns must both use the same
' table name string.
Imports ObroFen.Data.Generic
Imports ObroFen.Data

Namespace BaseTypes.PI.BIBL

    Partial Public Class COMBOBOXDEF_VALUEST00View
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Set only by CreateColumns; until the base class calls it, both fields and the properties
        ''' that return them are Nothing.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a top-level view over the table with no parent row; CreateView takes this path
        ''' when it gets no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
        End Sub

        ''' <summary>
        ''' This and the next three overloads differ only in the parent row type they accept.
        ''' CreateView picks one by testing the runtime type, and each passes the same view name to
        ''' the base.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim myTable As COMBOBOXDEF_VALUEST00Table = CType(Me._tables.Value("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)
            ' The table is looked up by the name its constructor passes to the base; CType throws
            ' if that entry is not a COMBOBOXDEF_VALUEST00Table. Each view column is named with
            ' the table name as a prefix, for example COMBOBOXDEF_VALUEST00_PKEY for PKEY, and
            ' wraps the table's column.
            Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", myTable.BEZEICHNUNGColumn)
            ' Only BEZEICHNUNG and PKEY are added to the view; the ¤RowIdentifier,
            ' ¤ParentRowIdentifier and ¤RowIndex table columns get no view column.
            Me.Columns.Add(Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
            Me._COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", myTable.PKEYColumn)
            Me.Columns.Add(Me._COMBOBOXDEF_VALUEST00_PKEYColumn)
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
            Get
                Return Me._COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
            End Get
        End Property


        Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return Me._COMBOBOXDEF_VALUEST00_PKEYColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' The inner row is cast to the concrete row class, so an inner row from another table
            ' throws here.
            Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        Public Partial Class COMBOBOXDEF_VALUEST00RowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Reads and writes go through the view's column, cast to the single-type column form
            ''' that Get and Set take; DisplayName shows the bare table column name.
            ''' </summary>
            <System.ComponentModel.DisplayNameAttribute("BEZEICHNUNG")> Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property

            <System.ComponentModel.DisplayNameAttribute("PKEY")> Public Property COMBOBOXDEF_VALUEST00_PKEY() As String
                Get
                    Return Me.Get(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
        End Class

        Partial Public Class COMBOBOXDEF_VALUEST00Table
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' ReadOnly, so they can be set only in the constructors below, which create them
            ''' before AddColumns registers them.
            ''' </summary>
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Creates a table without a parent table; Clone uses it as the blank target for
            ''' InitClone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST00")
                Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")

                ' Needs both column fields assigned first, because AddColumns adds them to
                ' Columns. InitClass follows, after all five columns are registered.
                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
                Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            ''' <summary>
            ''' Starts from a fresh parentless table, so the clone is built by InitClone from this
            ''' one rather than by the constructor taking a parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New COMBOBOXDEF_VALUEST00Table)
            End Function


            Protected Sub AddColumns()
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                ' The ColFunction tags mark BEZEICHNUNG as "DESC" and PKEY as "KEY".
                Me.BEZEICHNUNGColumn.ExtendedProperties.Add("ColFunction", "DESC")
                Me.Columns.Add(Me.PKEYColumn)
                Me.PKEYColumn.ExtendedProperties.Add("ColFunction", "KEY")
                ' The row identifier is a GuidColumn flagged as the table's primary key.
                Dim rowIdentifierColumn As ObroFen.Data.Generic.ModelColumn(Of System.String) = New ObroFen.Data.GuidColumn("¤RowIdentifier")
                rowIdentifierColumn.IsPKey = True
                Me.Columns.Add(rowIdentifierColumn)
                ' Column is looked up by table name and column name, so the string here must match
                ' the name given to the base constructor.
                Me.Column("COMBOBOXDEF_VALUEST00", "¤RowIdentifier").ExtendedProperties.Add("IsGuidColumn", True)
                Me.Columns.Add(New ObroFen.Data.GuidColumn("¤ParentRowIdentifier"))
                Me.Column("COMBOBOXDEF_VALUEST00", "¤ParentRowIdentifier").ExtendedProperties.Add("IsGuidColumn", True)
                ' Five columns in all, in this order: BEZEICHNUNG, PKEY, ¤RowIdentifier,
                ' ¤ParentRowIdentifier, and ¤RowIndex, an Integer column constructed with 0.
                Me.Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            ''' <summary>
            ''' Returns a typed view under four parent row kinds: a COMBOBOXDEF row or row view, or
            ''' a row or row view of this same table. Any other non-Nothing parent is left to the
            ''' base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf (parentRow) Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Every row from NewRow passes through here, and its PrimaryKeyColumn value is set
                ' to its own RowIdentifier.
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                Return Me.InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function


            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    ' The same kind is reported by the COMBOBOXDEF_VALUEST01 table.
                    Return PatConstants.enumTableKind.DialogComboboxDef
                End Get
            End Property

            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits ObroFen.Data.ModelRow


                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub


                Public Property BEZEICHNUNG() As String
                    Get
                        ' Reads the column through the owning table, so _container must be a
                        ' COMBOBOXDEF_VALUEST00Table or the cast throws.
                        Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property

                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(Me._container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(Me._container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                    End Set
                End Property
            End Class

        End Class
    End Class

End Namespace
