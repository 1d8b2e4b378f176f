Imports PatConstants
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation

Namespace BaseTypes.PS.FILT

Partial Public Class FILTCTRLView
    Inherits ObroFen.Data.Specialized.ModelView

    Protected _FILTCTRL_VALUEColumn As ModelColumn(Of String, String)
    Protected _FILTCTRL_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _FILTCTRL_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _FILTCTRL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _FILTCTRL_VALUEDBColumn As ModelColumn(Of String, String)

    Public Sub New(ByVal mt As FILTCTRLTable)
        MyBase.New("FILT_FILTCTRL", mt)
    End Sub

    Public Sub New(ByVal parentRow As FILTView.FILTRowView, ByVal relation As ModelRelation)
        MyBase.New("FILT_FILTCTRL", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FILTView.FILTTable.FILTRow, ByVal relation As ModelRelation)
        MyBase.New("FILT_FILTCTRL", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FILTCTRLView.FILTCTRLRowView, ByVal relation As ModelRelation)
        MyBase.New("FILT_FILTCTRL", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FILTCTRLView.FILTCTRLTable.FILTCTRLRow, ByVal relation As ModelRelation)
        MyBase.New("FILT_FILTCTRL", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        Dim filtctrlTable As FILTCTRLView.FILTCTRLTable = CType(_tables.Value("FILTCTRL"), FILTCTRLView.FILTCTRLTable)
        _FILTCTRL_VALUEColumn = New ModelColumn(Of String, String)("FILTCTRL_VALUE", filtctrlTable.VALUEColumn, Nothing, Nothing)
        Me.Columns.Add(_FILTCTRL_VALUEColumn)
        _FILTCTRL_VALUEFICColumn = New ModelColumn(Of String, String)("FILTCTRL_VALUEFIC", filtctrlTable.VALUEFICColumn, Nothing, Nothing)
        Me.Columns.Add(_FILTCTRL_VALUEFICColumn)
        _FILTCTRL_VALUEQMODEColumn = New ModelColumn(Of String, String)("FILTCTRL_VALUEQMODE", filtctrlTable.VALUEQMODEColumn, Nothing, Nothing)
        Me.Columns.Add(_FILTCTRL_VALUEQMODEColumn)
        _FILTCTRL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FILTCTRL_VALUEINFOCONDPARAM", filtctrlTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
        Me.Columns.Add(_FILTCTRL_VALUEINFOCONDPARAMColumn)
        _FILTCTRL_VALUEDBColumn = New ModelColumn(Of String, String)("FILTCTRL_VALUEDB", filtctrlTable.VALUEDBColumn, Nothing, Nothing)
        Me.Columns.Add(_FILTCTRL_VALUEDBColumn)
    End Sub

    Public ReadOnly Property FILTCTRL_VALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _FILTCTRL_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property FILTCTRL_VALUEFICColumn() As ModelColumn(Of String, String)
        Get
            Return _FILTCTRL_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property FILTCTRL_VALUEQMODEColumn() As ModelColumn(Of String, String)
        Get
            Return _FILTCTRL_VALUEQMODEColumn
        End Get
    End Property

    Public ReadOnly Property FILTCTRL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
        Get
            Return _FILTCTRL_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property FILTCTRL_VALUEDBColumn() As ModelColumn(Of String, String)
        Get
            Return _FILTCTRL_VALUEDBColumn
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FILTCTRLRowView(Me, CType(innerRow, FILTCTRLView.FILTCTRLTable.FILTCTRLRow))
    End Function

    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(FILTCTRLRowView)
        End Get
    End Property

    Public Class FILTCTRLTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public Shadows ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public Shadows ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public Shadows ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("FILTCTRL")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As FILTView.FILTTable)
            MyBase.New("FILTCTRL", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FILTCTRLTable())
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(PKEYColumn)
            Me.Columns.Add(REFPKEYColumn)
            Me.Columns.Add(IDXColumn)
            Me.Columns.Add(VALUEColumn)
            Me.Columns.Add(VALUEFICColumn)
            Me.Columns.Add(VALUEQMODEColumn)
            Me.Columns.Add(VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(VALUEDBColumn)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New FILTCTRLView(Me)
            ElseIf TypeOf parentRow Is FILTView.FILTRowView Then
                Return New FILTCTRLView(CType(parentRow, FILTView.FILTRowView), parentRelation)
            ElseIf TypeOf parentRow Is FILTView.FILTTable.FILTRow Then
                Return New FILTCTRLView(CType(parentRow, FILTView.FILTTable.FILTRow), parentRelation)
            ElseIf TypeOf parentRow Is FILTCTRLRowView Then
                Return New FILTCTRLView(CType(parentRow, FILTCTRLRowView), parentRelation)
            ElseIf TypeOf parentRow Is FILTCTRLTable.FILTCTRLRow Then
                Return New FILTCTRLView(CType(parentRow, FILTCTRLTable.FILTCTRLRow), parentRelation)
            Else
                Return MyBase.CreateView(parentRelation, parentRow)
            End If
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FILTCTRLRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(FILTCTRLTable.FILTCTRLRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.Datatable
            End Get
        End Property

        Public Class FILTCTRLRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FILTCTRLTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).PKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).IDXColumn)
                End Get
                Set(value As Integer)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEColumn)
                End Get
                Set(newValue As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEColumn, newValue)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(CType(_container, FILTCTRLView.FILTCTRLTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class FILTCTRLRowView
        Inherits ModelRowView

        <System.ComponentModel.DisplayName("FILTCTRL_DESC")>
        Public Property FILTCTRL_VALUE() As String
            Get
                Return Me.Get(CType(_container, FILTCTRLView).FILTCTRL_VALUEColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, FILTCTRLView).FILTCTRL_VALUEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEFIC")>
        Public Property FILTCTRL_VALUEFIC() As String
            Get
                Return Me.Get(CType(_container, FILTCTRLView).FILTCTRL_VALUEFICColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, FILTCTRLView).FILTCTRL_VALUEFICColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEQMODE")>
        Public Property FILTCTRL_VALUEQMODE() As String
            Get
                Return Me.Get(CType(_container, FILTCTRLView).FILTCTRL_VALUEQMODEColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, FILTCTRLView).FILTCTRL_VALUEQMODEColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
        Public Property FILTCTRL_VALUEINFOCONDPARAM() As String
            Get
                Return Me.Get(CType(_container, FILTCTRLView).FILTCTRL_VALUEINFOCONDPARAMColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, FILTCTRLView).FILTCTRL_VALUEINFOCONDPARAMColumn, value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("FILTCTRL")>
        Public Property FILTCTRL_VALUEDB() As String
            Get
                Return Me.Get(CType(_container, FILTCTRLView).FILTCTRL_VALUEDBColumn)
            End Get
            Set(value As String)
                Me.Set(CType(_container, FILTCTRLView).FILTCTRL_VALUEDBColumn, value)
            End Set
        End Property

    End Class

End Class

End Namespace
