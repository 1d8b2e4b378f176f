' Defines a typed data model for the "FEGRU" table and a view over it. FEGRUTable creates eight
' typed columns and registers them, and its NewRow produces FEGRURow objects whose primary key is
' seeded from the row identifier. CreateView picks a FEGRUView constructor by the runtime type of
' the parent row. The view's CreateColumns finds the table under the key "FEGRU" and wraps five of
' its VALUE columns as view columns. View rows are FEGRURowView objects that wrap a FEGRURow and
' read and write through those view columns.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Imports PatConstants

Namespace BaseTypes.P6.EFAB

Public Class FEGRUView
    Inherits ObroFen.Data.Specialized.ModelView

#Region " Table class "

    ''' <summary>
    ''' Both constructors build the same eight columns, so a new column must be added in both of
    ''' them and in AddColumns, or one construction path will lack it.
    ''' </summary>
    Public Class FEGRUTable
        Inherits ObroFen.Data.Specialized.ModelTable

        ''' <summary>
        ''' PKEY is the only column flagged IsPKey, and InitRow writes each new row's RowIdentifier
        ''' into the primary key column.
        ''' </summary>
        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        ''' <summary>
        ''' IDX is the only Integer column; every other column holds a String.
        ''' </summary>
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        ''' <summary>
        ''' The parameterless constructor is protected and creates the table with no parent; Clone
        ''' uses it to get a blank instance before InitClone runs.
        ''' </summary>
        Protected Sub New()
            MyBase.New("FEGRU")

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            ' AddColumns reads the column fields, so it has to run after all eight are assigned.
            ' InitClass comes last, so it sees the complete column set.
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Used when the table sits under an EFAB table. Apart from passing parentTable to the
        ''' base, it does exactly what the protected constructor does.
        ''' </summary>
        Public Sub New(parentTable As EFABView.EFABTable)
            MyBase.New("FEGRU", parentTable)

            PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
            REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
            IDXColumn = New ModelColumn(Of Integer)("IDX")
            VALUEColumn = New ModelColumn(Of String)("VALUE")
            VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
            VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
            VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
            VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
            AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' The clone starts from the protected constructor, so it has its own column objects and is
        ''' handed to InitClone to be filled; the CType to FEGRUTable only restates the type.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return MyBase.InitClone(CType(New FEGRUTable, FEGRUTable))
        End Function

        ''' <summary>
        ''' The order of these calls is the order of the Columns collection, starting with PKEY.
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
        ''' With no parent row, the result is an unparented view over this table, and parentRelation
        ''' is not used. Otherwise the first TypeOf test that matches picks the constructor. For
        ''' example, a FEGRURow parent gives a FEGRUView nested under a row of its own table.
        ''' </summary>
        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FEGRUView(Me)
            Else
                If TypeOf (parentRow) Is EFABView.EFABRowView Then
                    Return New FEGRUView(CType(parentRow, EFABView.EFABRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is EFABView.EFABTable.EFABRow Then
                    Return New FEGRUView(CType(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRURowView Then
                    Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf (parentRow) Is FEGRUTable.FEGRURow Then
                    Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                Else
                    ' A parent row of any other type falls through to the base class, which
                    ' decides what view to build.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End If
        End Function

        ''' <summary>
        ''' Every row made by NewRow passes through here, so its key starts equal to its
        ''' RowIdentifier. A caller who wants another key has to overwrite PKEY afterwards.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        ''' <summary>
        ''' The row is bound to this table at construction, which is what lets FEGRURow's accessors
        ''' cast _container back to FEGRUTable.
        ''' </summary>
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FEGRURow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FEGRURow)
            End Get
        End Property

        ' table's table Kind (Parameter, Zaehler,...)
        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                ' Reports the table kind as tkTables, one of the enumTableKind values.
                Return enumTableKind.tkTables
            End Get
        End Property

        ''' <summary>
        ''' Each property casts _container to FEGRUTable and reads or writes through the matching
        ''' column field. If the row's container is not a FEGRUTable, the cast throws.
        ''' </summary>
        Public Class FEGRURow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As FEGRUTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).PKEYColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).PKEYColumn, val)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).REFPKEYColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).REFPKEYColumn, val)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    ' IDX returns an Integer, unlike the other String properties, because
                    ' IDXColumn is typed ModelColumn(Of Integer).
                    Return MyBase.Get(CType(_container, FEGRUTable).IDXColumn)
                End Get
                Set(val As Integer)
                    MyBase.Set(CType(_container, FEGRUTable).IDXColumn, val)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).VALUEColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).VALUEColumn, val)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).VALUEFICColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).VALUEFICColumn, val)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).VALUEQMODEColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).VALUEQMODEColumn, val)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, val)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return MyBase.Get(CType(_container, FEGRUTable).VALUEDBColumn)
                End Get
                Set(val As String)
                    MyBase.Set(CType(_container, FEGRUTable).VALUEDBColumn, val)
                End Set
            End Property

        End Class

    End Class

#End Region

#Region " Row class "

    Partial Public Class FEGRURowView
        Inherits ModelRowView

        ''' <summary>
        ''' These properties cast _container to FEGRUView, not FEGRUTable, and go through the view's
        ''' wrapping columns. The DisplayName for this property is "FEGRU_DESC" rather than its own
        ''' name.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRU_DESC")> _
        Public Property FEGRU_VALUE As String
            Get
                Return MyBase.Get(CType(_container, FEGRUView).FEGRU_VALUEColumn)
            End Get
            Set(val As String)
                MyBase.Set(CType(_container, FEGRUView).FEGRU_VALUEColumn, val)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")> _
        Public Property FEGRU_VALUEFIC As String
            Get
                Return MyBase.Get(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
            End Get
            Set(val As String)
                MyBase.Set(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, val)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")> _
        Public Property FEGRU_VALUEQMODE As String
            Get
                Return MyBase.Get(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
            End Get
            Set(val As String)
                MyBase.Set(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, val)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
        Public Property FEGRU_VALUEINFOCONDPARAM As String
            Get
                Return MyBase.Get(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
            End Get
            Set(val As String)
                MyBase.Set(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, val)
            End Set
        End Property

        ''' <summary>
        ''' The display name here is just "FEGRU", while the property reads the VALUEDB column.
        ''' </summary>
        <System.ComponentModel.DisplayName("FEGRU")> _
        Public Property FEGRU_VALUEDB As String
            Get
                Return MyBase.Get(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
            End Get
            Set(val As String)
                MyBase.Set(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, val)
            End Set
        End Property

    End Class

#End Region

#Region " Columns "

    ''' <summary>
    ''' These fields stay Nothing until CreateColumns runs, so the row view accessors depend on it
    ''' having run first.
    ''' </summary>
    Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

    ''' <summary>
    ''' The lookup key "FEGRU" is the same name the table constructors pass to their base, and the
    ''' entry is implicitly converted to FEGRUTable. Each view column is built from the matching
    ''' table column. PKEY, REFPKEY and IDX get no view column, so a view row cannot reach them
    ''' through this view.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim table As FEGRUTable = _tables("FEGRU")

        ' The view column names carry a FEGRU_ prefix, for example "FEGRU_VALUE" wraps the table's
        ' "VALUE" column.
        _FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", table.VALUEColumn)
        Columns.Add(_FEGRU_VALUEColumn)

        _FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", table.VALUEFICColumn)
        Columns.Add(_FEGRU_VALUEFICColumn)

        _FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", table.VALUEQMODEColumn)
        Columns.Add(_FEGRU_VALUEQMODEColumn)

        _FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
        Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)

        _FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", table.VALUEDBColumn)
        Columns.Add(_FEGRU_VALUEDBColumn)

    End Sub

    ''' <summary>
    ''' FEGRURowView reads these read-only accessors; callers cannot replace the columns, only use
    ''' them.
    ''' </summary>
    Public ReadOnly Property FEGRU_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FEGRU_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _FEGRU_VALUEDBColumn
        End Get
    End Property

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Every constructor passes the view name "EFAB_FEGRU"; they differ only in what the base
    ''' receives as the source table or parent row.
    ''' </summary>
    Public Sub New(mt As FEGRUTable)
        MyBase.New("EFAB_FEGRU", mt)
    End Sub

    ''' <summary>
    ''' These four parent-row overloads match the four TypeOf branches in FEGRUTable.CreateView.
    ''' </summary>
    Public Sub New(parentRow As EFABView.EFABRowView, relation As ModelRelation)
        MyBase.New("EFAB_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As EFABView.EFABTable.EFABRow, relation As ModelRelation)
        MyBase.New("EFAB_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRURowView, relation As ModelRelation)
        MyBase.New("EFAB_FEGRU", parentRow, relation)
    End Sub

    Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
        MyBase.New("EFAB_FEGRU", parentRow, relation)
    End Sub

#End Region

#Region " NewRow "

    ''' <summary>
    ''' The inner row is cast to FEGRURow, which is what FEGRUTable.NewRow produces. An inner row of
    ''' any other type makes this cast throw.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
    End Function

    ''' <summary>
    ''' The view reports FEGRURowView as its row type, while the table reports FEGRURow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(FEGRURowView)
        End Get
    End Property

#End Region

End Class

End Namespace
