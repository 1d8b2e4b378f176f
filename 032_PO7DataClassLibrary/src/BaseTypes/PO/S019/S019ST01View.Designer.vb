Option Strict Off
Option Explicit On

#Region "Imports directives"
#End Region

Namespace BaseTypes.PO.S019
    Partial Public Class S019ST01View
        Inherits ObroFen.Data.Specialized.ModelView
        Protected _S019ST01_VALUETEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _S019ST01_VALUEGUIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Public Sub New(ByVal mt As S019ST01Table)
            MyBase.New("S019_S019ST01", mt)

        End Sub

        Public Sub New(ByVal parentRow As S019View.S019RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("S019_S019ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S019View.S019Table.S019Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("S019_S019ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S019ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("S019_S019ST01", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As S019ST01Table.S019ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("S019_S019ST01", parentRow, relation)
        End Sub


        Protected Overrides Sub CreateColumns()
            Dim mt As S019ST01Table = DirectCast(_tables.Value("S019ST01"), S019ST01Table)
            _S019ST01_VALUETEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S019ST01_VALUETEXT", mt.VALUETEXTColumn)
            Me.Columns.Add(_S019ST01_VALUETEXTColumn)
            _S019ST01_VALUEGUIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("S019ST01_VALUEGUID", mt.VALUEGUIDColumn)
            Me.Columns.Add(_S019ST01_VALUEGUIDColumn)
        End Sub


        Public ReadOnly Property S019ST01_VALUETEXTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _S019ST01_VALUETEXTColumn
            End Get
        End Property
        Public ReadOnly Property S019ST01_VALUEGUIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _S019ST01_VALUEGUIDColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New S019ST01RowView(Me, DirectCast(innerRow, S019ST01Table.S019ST01Row))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(S019ST01RowView)
            End Get
        End Property
        Public Class S019ST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUETEXTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEGUIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("S019ST01")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
                Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUETEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUETEXT")
                Me.VALUEGUIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEGUID")

                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As S019View.S019Table)
                MyBase.New("S019ST01", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
                Me.PKEYColumn.IsPKey = True
                Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
                Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUETEXTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUETEXT")
                Me.VALUEGUIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEGUID")

                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New S019ST01Table())
            End Function

            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUETEXTColumn)
                Me.Columns.Add(Me.VALUEGUIDColumn)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New S019ST01View(Me)
                ElseIf TypeOf parentRow Is S019View.S019RowView Then
                    Return New S019ST01View(DirectCast(parentRow, S019View.S019RowView), parentRelation)
                ElseIf TypeOf parentRow Is S019View.S019Table.S019Row Then
                    Return New S019ST01View(DirectCast(parentRow, S019View.S019Table.S019Row), parentRelation)
                ElseIf TypeOf parentRow Is S019ST01RowView Then
                    Return New S019ST01View(DirectCast(parentRow, S019ST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is S019ST01Table.S019ST01Row Then
                    Return New S019ST01View(DirectCast(parentRow, S019ST01Table.S019ST01Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function


            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New S019ST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(S019ST01Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.Main
                End Get
            End Property

            Public Class S019ST01Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As S019ST01Table)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property
                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(CType(Me._container, S019ST01Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUETEXT() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).VALUETEXTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).VALUETEXTColumn, value)
                    End Set
                End Property
                Public Property VALUEGUID() As String
                    Get
                        Return Me.Get(CType(Me._container, S019ST01Table).VALUEGUIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(CType(Me._container, S019ST01Table).VALUEGUIDColumn, value)
                    End Set
                End Property

            End Class
        End Class

        Partial Public Class S019ST01RowView
            Inherits ObroFen.Data.ModelRowView

            <System.ComponentModel.DisplayName("VALUETEXT")> _
            Public Property S019ST01_VALUETEXT() As String
                Get
                    Return Me.Get(DirectCast(DirectCast(_container, S019ST01View).S019ST01_VALUETEXTColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(_container, S019ST01View).S019ST01_VALUETEXTColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEGUID")> _
            Public Property S019ST01_VALUEGUID() As String
                Get
                    Return Me.Get(DirectCast(DirectCast(_container, S019ST01View).S019ST01_VALUEGUIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(DirectCast(_container, S019ST01View).S019ST01_VALUEGUIDColumn, ObroFen.Data.Generic.ModelColumn(Of String)), value)
                End Set
            End Property
        End Class
    End Class
End Namespace
