Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants
Namespace BaseTypes.P6.DOVE
    Partial Public Class EMAATTBERView
        Inherits ObroFen.Data.Specialized.ModelView
        '-----------  Automatically generated Table -------------
        Public Class EMAATTBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Protected Sub New()
                MyBase.New("EMAATTBER")
                AddColumns()
                InitClass()
            End Sub
            Public Sub New(parentTable As DOVEView.DOVETable)
                MyBase.New("EMAATTBER", parentTable)
                AddColumns()
                InitClass()
            End Sub
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New EMAATTBERTable())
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
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("PKEY", DirectCast(Nothing, String)) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("REFPKEY", DirectCast(Nothing, String))
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New Generic.ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUE", DirectCast(Nothing, String))
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEFIC", DirectCast(Nothing, String))
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEQMODE", DirectCast(Nothing, String))
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", DirectCast(Nothing, String))
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New Generic.ModelColumn(Of String)("VALUEDB", DirectCast(Nothing, String))

            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then Return New EMAATTBERView(Me)
                If TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New EMAATTBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                End If
                If TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New EMAATTBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                End If
                If TypeOf parentRow Is EMAATTBERView.EMAATTBERRowView Then
                    Return New EMAATTBERView(DirectCast(parentRow, EMAATTBERView.EMAATTBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is EMAATTBERView.EMAATTBERTable.EMAATTBERRow Then
                    Return New EMAATTBERView(DirectCast(parentRow, EMAATTBERView.EMAATTBERTable.EMAATTBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return MyBase.InitRow(result)
            End Function
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New EMAATTBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(EMAATTBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Row definition class for EMAATTBERTable
            ''' </summary>
            Public Class EMAATTBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As EMAATTBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](DirectCast(_container, EMAATTBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return [Get](DirectCast(_container, EMAATTBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](DirectCast(_container, EMAATTBERTable).VALUEDBColumn, value)
                    End Set
                End Property


            End Class

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.Dictionary
                End Get
            End Property
        End Class
        '-------------------------------------
    End Class
End Namespace
