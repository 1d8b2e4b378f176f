' Gives typed access to a table of FEGRU records and to a view over it. FEGRUTable defines eight
' columns, creates FEGRURow objects and stamps each new row's primary key. FEGRUView shows five of
' those columns under FEGRU_-prefixed names, and FEGRURowView reads and writes row values through
' the view's columns. When a view is requested, FEGRUTable.CreateView picks one of the view's
' constructors from the runtime type of the parent row. The view's columns are built in
' CreateColumns from the table registered under the key "FEGRU".
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.IDSF
    Partial Public Class FEGRUView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each of these five fields wraps one column of FEGRUTable. They are assigned in
        ''' CreateColumns, and FEGRURowView reaches them through the read-only properties below.
        ''' </summary>
        Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view over a whole FEGRUTable with no parent row. Every constructor passes
        ''' "IDSF_FEGRU" as the view name to the base class.
        ''' </summary>
        Public Sub New(ByVal mt As FEGRUTable)
            MyBase.New("IDSF_FEGRU", mt)
        End Sub

        ''' <summary>
        ''' This constructor and the next three build a view limited by a parent row and a relation.
        ''' They differ only in the parent row's type: an IDSF row view, an IDSF row, an FEGRU row
        ''' view or an FEGRU row. FEGRUTable.CreateView chooses among them.
        ''' </summary>
        Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.IDSF.IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("IDSF_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As PO7DataClassLibrary.BaseTypes.P6.IDSF.IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("IDSF_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("IDSF_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("IDSF_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are mapped, so PKEY,
        ''' REFPKEY and IDX cannot be reached through this view. Each field is assigned and then
        ''' added, and the order of the Add calls sets the order of the view's Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The key "FEGRU" matches the name both FEGRUTable constructors pass to their base. If
            ' that entry is not an FEGRUTable, CType throws InvalidCastException.
            Dim mt As FEGRUTable = CType(_tables.Value("FEGRU"), FEGRUTable)
            _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn, Nothing, Nothing)
            Columns.Add(_FEGRU_VALUEColumn)
            _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_FEGRU_VALUEFICColumn)
            _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_FEGRU_VALUEQMODEColumn)
            _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
            _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_FEGRU_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These getters return the fields set in CreateColumns. FEGRURowView casts its container
        ''' to FEGRUView and uses them to read and write values.
        ''' </summary>
        Public ReadOnly Property FEGRU_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property FEGRU_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a FEGRURowView bound to this view. The inner row must be a
        ''' FEGRUTable.FEGRURow, or the cast throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
        End Function

        ''' <summary>
        ''' Reports FEGRURowView, the same type that NewRow returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRURowView)
            End Get
        End Property

        Partial Public Class FEGRUTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The table holds eight columns. PKEY is flagged as the primary key, IDX defaults to 0
            ''' and every string column defaults to Nothing.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Used by Clone to make a table with no parent. It repeats the column setup of the
            ''' public constructor, so a new column has to be added in both constructors and in
            ''' AddColumns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FEGRU")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' AddColumns adds the fields assigned just above, so it runs after them. InitClass
                ' is called last.
                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Builds the table under a parent IDSF table, with the same eight columns, in the same
            ''' order, as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
                MyBase.New("FEGRU", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Gives the base InitClone a new table with no parent built by the protected
            ''' constructor, and returns what InitClone produces.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FEGRUTable)
            End Function

            ''' <summary>
            ''' The order of these Add calls sets the table's column order: PKEY, REFPKEY, IDX, then
            ''' the five VALUE columns.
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
            ''' Tests the parent row's runtime type in a fixed order and calls the matching
            ''' FEGRUView constructor. For example, an IDSFView.IDSFRowView parent goes to the
            ''' second branch, and parentRelation is passed on. With no parent row, a view over this
            ''' whole table is returned and parentRelation is not used. Any other row type falls
            ''' through to the base CreateView.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
                    Return New FEGRUView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
                ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
                    Return New FEGRUView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                    Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Copies the row's RowIdentifier into the table's PrimaryKeyColumn. Each row made by
            ''' NewRow therefore starts with its key equal to its identifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row created here goes through InitRow, so it already has its key value when it
            ''' is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this table as Partial in PatConstants.enumTableKind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.[Partial]
                End Get
            End Property

            ''' <summary>
            ''' A typed row of FEGRUTable. Every property casts _container to FEGRUTable and passes
            ''' that table's column to the base Get or Set. The row must therefore belong to an
            ''' FEGRUTable, or the cast throws.
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is the primary key column, and InitRow fills it with the RowIdentifier when
                ''' the row is created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer column. A row that has never been set reads the column
                ''' default, 0.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(CType(_container, FEGRUTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The five VALUE properties below follow the same pattern. Each column defaults to
                ''' Nothing, so they read Nothing until they are set.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(Of String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class FEGRURowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Every FEGRURowView property casts _container to FEGRUView and goes through that
            ''' view's column. A view column is built from a table column, so these properties reach
            ''' the same five columns as FEGRURow's VALUE properties. DisplayName supplies the label
            ''' "FEGRU_DESC", which differs from the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU_DESC")>
            Public Property FEGRU_VALUE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label "VALUEFIC" drops the FEGRU_ prefix of the property name. The labels for
            ''' VALUEQMODE and VALUEINFOCONDPARAM below do the same.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property FEGRU_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property FEGRU_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property FEGRU_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label for FEGRU_VALUEDB is "FEGRU", so any code that looks up a column by
            ''' display name must use "FEGRU" and not the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU")>
            Public Property FEGRU_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
