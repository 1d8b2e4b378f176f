' Defines a typed view, named VNRE_FEGRU, over a FEGRU table that can be built as a child of a
' VNRE table, together with that table, its row class and a row-view class. The table owns eight
' typed columns, creates FEGRURow instances whose key is filled from their own row identifier, and
' through CreateView picks the FEGRUView constructor that matches the runtime type of a parent
' row. The view re-exposes only five string columns of the table under FEGRU_-prefixed names,
' built in CreateColumns from the table found under "FEGRU", and wraps each table row in a
' FEGRURowView. Reads and writes therefore flow from a row view through a view column to the
' underlying table column. Row and row-view accessors cast their container to the expected class,
' so using one with any other container raises a cast error.
Namespace BaseTypes.P6.VNRE

    ''' <summary>
    ''' Every constructor hands the base the same view name "VNRE_FEGRU"; they differ only in
    ''' whether the view stands alone over a table or hangs off a parent row through a relation.
    ''' </summary>
    Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Top-level view directly over a FEGRUTable, with no parent row; CreateView uses it when
        ''' the parent row is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New("VNRE_FEGRU", mt)
        End Sub

        ''' <summary>
        ''' The four parent-row overloads exist so CreateView can pass each parent as its exact
        ''' type; a parent may be a VNRE row or row view, or a FEGRU row or row view, which lets a
        ''' FEGRU view nest under another FEGRU row.
        ''' </summary>
        Public Sub New(ByVal parentRow As VNREView.VNRERowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As VNREView.VNRETable.VNRERow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("VNRE_FEGRU", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            ' Looks up the source table by the same name FEGRUTable passes to its base; DirectCast
            ' throws InvalidCastException if that entry holds any other type.
            Dim _FEGRUTable As FEGRUTable = DirectCast(_tables.Value("FEGRU"), FEGRUTable)
            ' Each view column pairs a view-side name, the table column name prefixed with FEGRU_,
            ' with the table column it maps to. PKEY, REFPKEY and IDX get no view column, so
            ' FEGRURowView cannot reach them.
            _FEGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUE", _FEGRUTable.VALUEColumn)
            Columns.Add(_FEGRU_VALUEColumn)
            _FEGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEFIC", _FEGRUTable.VALUEFICColumn)
            Columns.Add(_FEGRU_VALUEFICColumn)
            _FEGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEQMODE", _FEGRUTable.VALUEQMODEColumn)
            Columns.Add(_FEGRU_VALUEQMODEColumn)
            _FEGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", _FEGRUTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
            _FEGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEDB", _FEGRUTable.VALUEDBColumn)
            Columns.Add(_FEGRU_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Within this class the field is assigned only in CreateColumns, and FEGRURowView reads it
        ''' through the property below on every get and set.
        ''' </summary>
        Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property

        Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property

        Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property

        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Public ReadOnly Property FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Nested table class: it declares its columns as per-instance fields, registers them in
        ''' AddColumns and produces typed rows and views.
        ''' </summary>
        Public Class FEGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Parameterless constructor used by Clone; it builds the table without a parent VNRE
            ''' table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                ' The column fields are already set here because VB runs instance field
                ' initializers right after the MyBase.New call, before the rest of the constructor
                ' body.
                AddColumns()
                InitClass()
            End Sub

            ' Creates a new derived ModelTable with the given TableName
            Public Sub New(ByVal parentTable As VNREView.VNRETable)
                ' Links the table to its parent VNRE table under the name "FEGRU", the same key
                ' CreateColumns looks up.
                MyBase.New("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Makes a fresh parentless FEGRUTable, which gets its own new column objects from the
            ''' field initializers, and lets the base InitClone fill it from this table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUTable())
            End Function

            ''' <summary>
            ''' IsPKey marks PKEY as the key column; it is the only column flagged this way.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            ''' <summary>
            ''' IDX is the one Integer column; every other column holds strings.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

            ''' <summary>
            ''' Adds each of the eight column fields once, in declaration order: the two key columns
            ''' and IDX first, then the five value columns.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow; the first TypeOf test
            ''' that matches wins.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Dim result As ObroFen.Data.ModelView

                ' No parent row gives a top-level view over this table itself.
                If parentRow Is Nothing Then
                    result = New FEGRUView(Me)
                ElseIf TypeOf parentRow Is VNREView.VNRERowView Then
                    result = New FEGRUView(CType(parentRow, VNREView.VNRERowView), parentRelation)
                ElseIf TypeOf parentRow Is VNREView.VNRETable.VNRERow Then
                    result = New FEGRUView(CType(parentRow, VNREView.VNRETable.VNRERow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    result = New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                    result = New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                Else
                    ' Any parent row type not listed above falls back to the base implementation.
                    result = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return result
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a new row has a key
            ''' before any other value is assigned.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here goes through InitRow, so none leaves NewRow without its key
            ''' set.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Dim result As New FEGRURow(Me)

                Return InitRow(result)
            End Function

            ''' <summary>
            ''' Typed row: each property reads or writes its cell through the matching column field
            ''' of the owning FEGRUTable.
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                ' definitions of the row columns and indexer(s)
                Public Property PKEY As String
                    Get
                        ' DirectCast throws if the row's container is not a FEGRUTable, so these
                        ' properties only work on rows that belong to such a table.
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).PKEYColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property REFPKEY As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).REFPKEYColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property IDX As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FEGRUTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        ' IDX is the only property that stores an Integer; the rest go through Get
                        ' and Set of String.
                        Me.Set(Of Integer)(DirectCast(Me._container, FEGRUTable).IDXColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property VALUE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).VALUEColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property VALUEFIC As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).VALUEFICColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property VALUEQMODE As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ' definitions of the row columns and indexer(s)
                Public Property VALUEDB As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(DirectCast(Me._container, FEGRUTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

            ''' <summary>
            ''' Matches the class that NewRow creates for this table.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Tags this table with the P6 kind from PatConstants.enumTableKind.
                    Return PatConstants.enumTableKind.P6
                End Get
            End Property
        End Class

        ''' <summary>
        ''' Row view: each property goes through the FEGRUView column of the same name, which maps
        ''' onward to the FEGRUTable column, so a set here changes the underlying table row.
        ''' </summary>
        Public Class FEGRURowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' The caption differs from the property name: FEGRU_VALUE is shown as FEGRU_DESC
            ''' wherever DisplayName is read, such as a property grid or data-bound column headers.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU_DESC")>
            Public Property FEGRU_VALUE As String
                Get
                    ' CType turns the two-type view column into ModelColumn(Of String) before
                    ' handing it to Get; DirectCast throws if the container is not a FEGRUView.
                    Return Me.Get(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' FEGRU_VALUEFIC, FEGRU_VALUEQMODE and FEGRU_VALUEINFOCONDPARAM drop the FEGRU_ prefix
            ''' in their captions.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FEGRU_VALUEFIC As String
                Get
                    Return Me.Get(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEFICColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FEGRU_VALUEQMODE As String
                Get
                    Return Me.Get(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEQMODEColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRU_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
                End Set
            End Property

            ''' <summary>
            ''' FEGRU_VALUEDB is captioned FEGRU, the same text as the table name, while FEGRU_VALUE
            ''' carries FEGRU_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU")>
            Public Property FEGRU_VALUEDB As String
                Get
                    Return Me.Get(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(DirectCast(Me._container, FEGRUView).FEGRU_VALUEDBColumn, ObroFen.Data.Generic.ModelColumn(Of String)), Value)
                End Set
            End Property

        End Class

        ''' <summary>
        ''' Wraps a table row in a FEGRURowView bound to this view; innerRow must be a FEGRURow,
        ''' otherwise DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FEGRURowView(Me, DirectCast(innerRow, FEGRUView.FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' The rows this view hands out are FEGRURowView, whereas the table's own RowType reports
        ''' FEGRURow.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

    End Class

End Namespace
