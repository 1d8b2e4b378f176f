Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Child table "DOCTYPE" of XDOCTable: the key columns and the VALUE group, the same shape as
        ''' CATEGORYTable. XDOCView's DOCTYPE_ columns and XDOCRow.DOCTYPE_Row read it.
        ''' </summary>
        Public Class DOCTYPETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parentless, for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DOCTYPE")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As XDOCTable)
                MyBase.New("DOCTYPE", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New DOCTYPETable)
            End Function

            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DOCTYPERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DOCTYPERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.XP_BaseDataTable
                End Get
            End Property

            Public Class DOCTYPERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DOCTYPETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, DOCTYPETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, DOCTYPETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, DOCTYPETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DOCTYPETable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class CATEGORYTable

            Partial Public Class CATEGORYRow

                ''' <summary>
                ''' The code of the category, which XDOCRow.CATEGORY reads and writes.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(MyBase._container, CATEGORYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

    End Class

End Namespace
