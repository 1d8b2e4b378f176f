Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC

    Partial Public Class XDOCView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Child table "DATASOURCE" of XDOCTable: the key columns, the VALUE group and VALUE1 to
        ''' VALUE5, the same ten-column shape as ORIGINTable. XDOCRow.DATASOURCE writes VALUEDB and
        ''' VALUE and clears VALUE1 to VALUE5 on a change.
        ''' </summary>
        Public Class DATASOURCETable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
            Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
            Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
            Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
            Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
            Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
            Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
            Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)

            ''' <summary>
            ''' Parentless, for Clone.
            ''' </summary>
            Protected Sub New()
                MyBase.New("DATASOURCE")
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As XDOCTable)
                MyBase.New("DATASOURCE", parentTable)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New DATASOURCETable)
            End Function

            ''' <summary>
            ''' As in ORIGINTable, VALUE1 is marked GALBETO, VALUE2 QMODE, VALUE3 INFOCONDPARAM and
            ''' VALUE5 TOOLTIP.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.PKEYColumn)
                MyBase.Columns.Add(Me.REFPKEYColumn)
                MyBase.Columns.Add(Me.IDXColumn)
                MyBase.Columns.Add(Me.VALUEColumn)
                MyBase.Columns.Add(Me.VALUEFICColumn)
                MyBase.Columns.Add(Me.VALUEQMODEColumn)
                MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                MyBase.Columns.Add(Me.VALUEDBColumn)
                MyBase.Columns.Add(Me.VALUE1Column)
                MyBase.Columns.Add(Me.VALUE2Column)
                MyBase.Columns.Add(Me.VALUE3Column)
                MyBase.Columns.Add(Me.VALUE4Column)
                MyBase.Columns.Add(Me.VALUE5Column)
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Me.VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Me.VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Me.VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
            End Sub

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New DATASOURCERow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DATASOURCERow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.EntityTable
                End Get
            End Property

            Public Class DATASOURCERow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As DATASOURCETable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, DATASOURCETable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, DATASOURCETable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1 As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUE2Column, value)
                    End Set
                End Property

                Public Property VALUE3 As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUE3Column, value)
                    End Set
                End Property

                Public Property VALUE4 As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUE4Column, value)
                    End Set
                End Property

                Public Property VALUE5 As String
                    Get
                        Return [Get](Of String)(CType(_container, DATASOURCETable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, DATASOURCETable).VALUE5Column, value)
                    End Set
                End Property

            End Class 'DATASOURCERow

        End Class 'DATASOURCETable

    End Class 'XDOCView

End Namespace
