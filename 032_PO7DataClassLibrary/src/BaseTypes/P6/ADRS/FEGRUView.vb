' Defines a typed FEGRU data model on top of the ObroFen data library. FEGRUTable holds eight
' typed columns and FEGRURow gives property access to them. FEGRUView projects five of the table's
' string columns under FEGRU_-prefixed names, and FEGRURowView gives property access to a view
' row. The table builds views through CreateView, which picks the view constructor by the runtime
' type of the parent row; the view then wraps each inner table row in a FEGRURowView through
' NewRow. Both row classes read and write by casting their container back to the table or view
' type and handing the matching column object to Get or Set, so each column object is shared
' between a container and its rows.
Namespace BaseTypes.P6.ADRS
''' <summary>
''' A view named ADRS_FEGRU over FEGRUTable; it owns its own column objects, and each one is bound
''' to a column of the underlying table.
''' </summary>
Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' These five fields are filled only by CreateColumns; until it runs, each is Nothing and the
    ''' matching public property returns Nothing.
    ''' </summary>
    Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)


    ''' <summary>
    ''' Builds a view straight over a table with no parent row; CreateView takes this path when
    ''' parentRow is Nothing.
    ''' </summary>
    Public Sub New(ByVal mt As FEGRUTable)
        ' All five constructors pass the same view name, ADRS_FEGRU, to the base.
        MyBase.New("ADRS_FEGRU", mt)
    End Sub
    ''' <summary>
    ''' The four parent-row constructors differ only in the static type of the parent row;
    ''' CreateView picks among them by the row's runtime type and passes the relation through
    ''' unchanged.
    ''' </summary>
    Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRURowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_FEGRU", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As FEGRUTable.FEGRURow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("ADRS_FEGRU", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Looks the table up under the key FEGRU, the same name the table constructors give their
    ''' base, so a change to either string must be matched in the other or the CType cast gets the
    ''' wrong object. Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are
    ''' projected; PKEY, REFPKEY and IDX get no view column.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim table As FEGRUTable = CType(Me._tables.Value("FEGRU"), FEGRUTable)

        ' Each view column takes its view-side name, the source table column and two Nothing
        ' arguments; the order of the Columns.Add calls sets the view's column order.
        _FEGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUE", table.VALUEColumn, Nothing, Nothing)
        Columns.Add(_FEGRU_VALUEColumn)
        _FEGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
        Columns.Add(_FEGRU_VALUEFICColumn)
        _FEGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
        Columns.Add(_FEGRU_VALUEQMODEColumn)
        _FEGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
        _FEGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
        Columns.Add(_FEGRU_VALUEDBColumn)
    End Sub

    ''' <summary>
    ''' These accessors hand out the fields set in CreateColumns, and FEGRURowView passes them to
    ''' Get and Set.
    ''' </summary>
    Public ReadOnly Property FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEFICColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEQMODEColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEINFOCONDPARAMColumn
        End Get
    End Property
    Public ReadOnly Property FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEDBColumn
        End Get
    End Property

    ''' <summary>
    ''' Wraps an inner row for this view; CType throws InvalidCastException unless the inner row is
    ''' a FEGRURow, so inner rows must come from a FEGRUTable.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function

    ''' <summary>
    ''' Kept in step with NewRow, which always returns a FEGRURowView.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(FEGRURowView)
        End Get
    End Property

    ''' <summary>
    ''' Table of FEGRU records with eight columns; its two constructors build identical column sets
    ''' and differ only in whether a parent ADRSTable reaches the base.
    ''' </summary>
    Public Class FEGRUTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        ''' <summary>
        ''' Protected and parameterless, so outside this class it is reached only through Clone.
        ''' Column fields are assigned first, then AddColumns registers them, then InitClass runs;
        ''' AddColumns must come after the assignments or it would register Nothing.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FEGRU")
            ' PKEY is the only column flagged IsPKey, and InitRow fills the table's primary key
            ' column on each new row.
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Same column setup as the protected constructor; a new column has to be created in both
        ''' constructors, added in AddColumns and given an accessor in FEGRURow.
        ''' </summary>
        Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
            MyBase.New("FEGRU", parentTable)
            PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
            VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
            VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The copy starts from the parentless constructor, so it has no parent table of its own;
        ''' InitClone receives it and its result is returned.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FEGRUTable())
        End Function

        ''' <summary>
        ''' Registration order is the table's column order: PKEY, REFPKEY, IDX, VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
        ''' </summary>
        Protected Sub AddColumns()
            Columns.Add(Me.PKEYColumn)
            Columns.Add(Me.REFPKEYColumn)
            Columns.Add(Me.IDXColumn)
            Columns.Add(Me.VALUEColumn)
            Columns.Add(Me.VALUEFICColumn)
            Columns.Add(Me.VALUEQMODEColumn)
            Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Columns.Add(Me.VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Type tests run top to bottom and the first match wins. A missing parent gives a view
        ''' over this table alone, and a parent row of any other type falls through to the base
        ''' implementation.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FEGRUView(Me)
            ElseIf TypeOf parentRow Is ADRSView.ADRSRowView Then
                Return New FEGRUView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
            ElseIf TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                Return New FEGRUView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
            ElseIf TypeOf parentRow Is FEGRURowView Then
                Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
            ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        ''' <summary>
        ''' Sets the primary key column of a fresh row to its RowIdentifier, so every row from
        ''' NewRow carries a key before the caller sees it.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The only row factory shown; it always routes the new row through InitRow.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New FEGRURow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property

        ''' <summary>
        ''' Reports this table as enumTableKind.KindList to any caller that checks TableKind.
        ''' </summary>
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.KindList
            End Get
        End Property

        ''' <summary>
        ''' Typed row of FEGRUTable. Each property casts _container to FEGRUTable and uses the
        ''' matching column, so a row held by any other kind of container fails with
        ''' InvalidCastException.
        ''' </summary>
        Public Class FEGRURow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FEGRUTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).REFPKEYColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' IDX is the only Integer column here; the other seven are String.
            ''' </summary>
            Public Property IDX As Integer
                Get
                    Return Me.[Get](Of Integer)(CType(Me._container, FEGRUTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(CType(Me._container, FEGRUTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.[Get](Of String)(CType(Me._container, FEGRUTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(CType(Me._container, FEGRUTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class
    End Class

    Partial Public Class FEGRURowView
        Inherits ObroFen.Data.ModelRowView

        ''' <summary>
        ''' The display name FEGRU_DESC differs from the property name. The other display names are
        ''' the column name without the FEGRU_ prefix, except FEGRU_VALUEDB, which is shown as
        ''' FEGRU. Each property casts _container to FEGRUView, so a row view must belong to a
        ''' FEGRUView, and Get and Set receive the column objects built by CreateColumns.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRU_DESC")> Public Property FEGRU_VALUE As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")> Public Property FEGRU_VALUEFIC As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEFICColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property FEGRU_VALUEQMODE As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEQMODEColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property FEGRU_VALUEINFOCONDPARAM As String
            Get
                Return Me.[Get](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FEGRU")> Public Property FEGRU_VALUEDB As String
            Get
                ' Goes through the view column FEGRU_VALUEDB, which CreateColumns bound to the
                ' table's VALUEDB column.
                Return Me.[Get](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEDBColumn)
            End Get
            Set(ByVal value As String)
                Me.[Set](Of String)(CType(Me._container, FEGRUView).FEGRU_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class
End Namespace
