Option Strict On
Option Explicit On

Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.DOKU

    Partial Public Class BEMERLIDBERView : Inherits ObroFen.Data.Specialized.ModelView

        Protected _BEMERLIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _BEMERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _BEMERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _BEMERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _BEMERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        Sub New(mt As BEMERLIDBERTable)
            MyBase.New("DOKU_BEMERLIDBER", mt)
        End Sub

        Public Sub New(parentRow As DOKUView.DOKURowView, relation As ModelRelation)
            MyBase.New("DOKU_BEMERLIDBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As DOKUView.DOKUTable.DOKURow, relation As ModelRelation)
            MyBase.New("DOKU_BEMERLIDBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As BEMERLIDBERRowView, relation As ModelRelation)
            MyBase.New("DOKU_BEMERLIDBER", parentRow, relation)
        End Sub

        Public Sub New(parentRow As BEMERLIDBERTable.BEMERLIDBERRow, relation As ModelRelation)
            MyBase.New("DOKU_BEMERLIDBER", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim table As BEMERLIDBERTable = DirectCast(_tables.Value("BEMERLIDBER"), BEMERLIDBERTable)

            _BEMERLIDBER_VALUEColumn = New ModelColumn(Of String, String)("BEMERLIDBER_VALUE", table.VALUEColumn, Nothing, Nothing)
            Columns.Add(_BEMERLIDBER_VALUEColumn)

            _BEMERLIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BEMERLIDBER_VALUEFIC", table.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_BEMERLIDBER_VALUEFICColumn)

            _BEMERLIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEMERLIDBER_VALUEQMODE", table.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_BEMERLIDBER_VALUEQMODEColumn)

            _BEMERLIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEMERLIDBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_BEMERLIDBER_VALUEINFOCONDPARAMColumn)

            _BEMERLIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BEMERLIDBER_VALUEDB", table.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_BEMERLIDBER_VALUEDBColumn)
        End Sub

        Public ReadOnly Property BEMERLIDBER_VALUEColumn As ModelColumn(Of String, String)
            Get
                Return _BEMERLIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property BEMERLIDBER_VALUEFICColumn As ModelColumn(Of String, String)
            Get
                Return _BEMERLIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property BEMERLIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
            Get
                Return _BEMERLIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property BEMERLIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            Get
                Return _BEMERLIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property BEMERLIDBER_VALUEDBColumn As ModelColumn(Of String, String)
            Get
                Return _BEMERLIDBER_VALUEDBColumn
            End Get
        End Property

        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New BEMERLIDBERRowView(Me, DirectCast(innerRow, BEMERLIDBERTable.BEMERLIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BEMERLIDBERRowView)
            End Get
        End Property

        Public Class BEMERLIDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

            Protected Sub New()
                MyBase.New("BEMERLIDBER")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As DOKUView.DOKUTable)
                MyBase.New("BEMERLIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BEMERLIDBERTable)
            End Function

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

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New BEMERLIDBERView(Me)

                If TypeOf parentRow Is DOKUView.DOKURowView Then
                    Return New BEMERLIDBERView(DirectCast(parentRow, DOKUView.DOKURowView), parentRelation)
                End If

                If TypeOf parentRow Is DOKUView.DOKUTable.DOKURow Then
                    Return New BEMERLIDBERView(DirectCast(parentRow, DOKUView.DOKUTable.DOKURow), parentRelation)
                End If

                If TypeOf parentRow Is BEMERLIDBERView.BEMERLIDBERRowView Then
                    Return New BEMERLIDBERView(DirectCast(parentRow, BEMERLIDBERView.BEMERLIDBERRowView), parentRelation)
                End If

                If TypeOf parentRow Is BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow Then
                    Return New BEMERLIDBERView(DirectCast(parentRow, BEMERLIDBERView.BEMERLIDBERTable.BEMERLIDBERRow), parentRelation)
                End If

                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BEMERLIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BEMERLIDBERTable.BEMERLIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Children
                End Get
            End Property

            Public Class BEMERLIDBERRow : Inherits ObroFen.Data.ModelRow

                Public Sub New(table As BEMERLIDBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Int32
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).IDXColumn)
                    End Get
                    Set(value As Int32)
                        [Set](CType(_container, BEMERLIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, BEMERLIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, BEMERLIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BEMERLIDBERRowView : Inherits ModelRowView

            <Global.System.ComponentModel.DisplayName("BEMERLIDBER_DESC")>
            Public Property BEMERLIDBER_VALUE As String
                Get
                    Return [Get](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property BEMERLIDBER_VALUEFIC As String
                Get
                    Return [Get](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property BEMERLIDBER_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property BEMERLIDBER_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <Global.System.ComponentModel.DisplayName("BEMERLIDBER")>
            Public Property BEMERLIDBER_VALUEDB As String
                Get
                    Return [Get](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, BEMERLIDBERView).BEMERLIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
