Option Explicit On
Option Infer Off
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOST02View
    Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns in Table UIDBEA"

    Partial Public Class UIDBEATable
        Inherits ObroFen.Data.Specialized.ModelTable

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
            Columns.Add(VALUE1Column)
        End Sub

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
            Return MyBase.InitRow(result)
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New UIDBEARow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(UIDBEARow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.ValueTable
            End Get
        End Property

        Partial Public Class UIDBEARow
            Inherits ObroFen.Data.ModelRow

            Sub New(table As UIDBEATable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(CType(_container, UIDBEATable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, UIDBEATable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).VALUEDBColumn, value)
                End Set
            End Property

            Public Property VALUE1 As String
                Get
                    Return Me.Get(CType(_container, UIDBEATable).VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, UIDBEATable).VALUE1Column, value)
                End Set
            End Property

        End Class

    End Class

#End Region

End Class
End Namespace
