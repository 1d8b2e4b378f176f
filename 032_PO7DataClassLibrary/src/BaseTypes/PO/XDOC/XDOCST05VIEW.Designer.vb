Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.XDOC
    Partial Public Class XDOCST05View

        Public Class XDOCST05Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)

            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Protected Sub New()
                MyBase.New("XDOCST05")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(parentTable As XDOCView.XDOCTable)
                MyBase.New("XDOCST05", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER")
                Me.USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER")
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")

                Me.AddColumns()
                Me.CreateChildTables()
                Me.CreateRelation("XDOCST05_TOPICID", Me.Columns.Column("PKEY"), Me.Column("TOPICID", "REFPKEY"), True)
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New XDOCST05Table())
            End Function


            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.USERDATZUIDBERColumn)
                Me.Columns.Add(Me.USERDATAENIDBERColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.REFPKEYMAINColumn)
                Me.Columns.Add(Me.IDXColumn)
            End Sub

            Protected Overridable Sub CreateChildTables()
                '
                ' Table: XDOC.XDOCST05.TOPICID
                '
                Dim childTable = New TOPICIDTable(Me)

            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then Return New XDOCST05View(Me)

                If TypeOf parentRow Is XDOCView.XDOCRowView Then
                    Return New XDOCST05View(DirectCast(parentRow, XDOCView.XDOCRowView), parentRelation)
                End If


                If TypeOf parentRow Is XDOCView.XDOCTable.XDOCRow Then
                    Return New XDOCST05View(DirectCast(parentRow, XDOCView.XDOCTable.XDOCRow), parentRelation)
                End If

                If TypeOf parentRow Is XDOCST05RowView Then
                    Return New XDOCST05View(DirectCast(parentRow, XDOCST05RowView), parentRelation)
                End If

                If TypeOf parentRow Is XDOCST05Table.XDOCST05Row Then
                    Return New XDOCST05View(DirectCast(parentRow, XDOCST05Table.XDOCST05Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New XDOCST05Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(XDOCST05Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.AttributeST05
                End Get
            End Property

            Public Class XDOCST05Row
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As XDOCST05Table)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, XDOCST05Table).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, XDOCST05Table).PKEYColumn, Value)
                    End Set
                End Property


                Public Property USERDATZUIDBER() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, XDOCST05Table).USERDATZUIDBERColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, XDOCST05Table).USERDATZUIDBERColumn, Value)
                    End Set
                End Property


                Public Property USERDATAENIDBER() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, XDOCST05Table).USERDATAENIDBERColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, XDOCST05Table).USERDATAENIDBERColumn, Value)
                    End Set
                End Property


                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, XDOCST05Table).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, XDOCST05Table).REFPKEYColumn, Value)
                    End Set
                End Property


                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, XDOCST05Table).REFPKEYMAINColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, XDOCST05Table).REFPKEYMAINColumn, Value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, XDOCST05Table).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, XDOCST05Table).IDXColumn, Value)
                    End Set
                End Property


                Public ReadOnly Property TOPICID_Row As TOPICIDTable.TOPICIDRow
                    Get
                        Dim detailTable As TOPICIDTable = DirectCast(Me.GetSafeChildTableProperties("TOPICID"), TOPICIDTable)
                        Dim r As ObroFen.Data.Collections.ModelRowCollection = detailTable.IndexContainer.GetIndex(New ModelColumn() {detailTable.REFPKEYColumn}).Rows(Me.PKEY)
                        Dim s As TOPICIDTable.TOPICIDRow
                        If r.Count <> 0 Then
                            s = DirectCast(r(0), TOPICIDTable.TOPICIDRow)
                        Else
                            s = DirectCast(detailTable.NewRow(), TOPICIDTable.TOPICIDRow)
                            s.PKEY = System.Guid.NewGuid.ToString("N")
                            s.REFPKEY = Me.PKEY
                            detailTable.AddRow(s)
                        End If
                        Return s
                    End Get
                End Property


                Public Property TOPICID() As String
                    Get
                        Return Me.TOPICID_Row.VALUEDB
                    End Get
                    Set
                        Dim detailrow As TOPICIDTable.TOPICIDRow = Me.TOPICID_Row
                        If Not Global.ObroFen.Common.CommonFunctions.Compare.String(detailrow.VALUEDB, Value) Then
                            detailrow.VALUEDB = value
                            detailrow.VALUE = value
                        End If
                    End Set
                End Property


                Public ReadOnly Property TOPICID_DESC() As String
                    Get
                        Return Me.TOPICID_Row.VALUE
                    End Get
                End Property


            End Class

        End Class

        ' detail table no 1 = TOPICIDTable

        Public Class TOPICIDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("TOPICID")
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Sub New(parentTable As XDOCST05View.XDOCST05Table)
                MyBase.New("TOPICID", parentTable)
                Me.PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

                Me.AddColumns()
                Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return Me.InitClone(New TOPICIDTable())
            End Function


            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function


            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New TOPICIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(TOPICIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.Attribute
                End Get
            End Property

            Public Class TOPICIDRow
                Inherits ObroFen.Data.ModelRow


                Public Sub New(table As TOPICIDTable)
                    MyBase.New(table)
                End Sub


                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).PKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).PKEYColumn, Value)
                    End Set
                End Property


                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).REFPKEYColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).REFPKEYColumn, Value)
                    End Set
                End Property


                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).IDXColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).IDXColumn, Value)
                    End Set
                End Property


                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).VALUEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).VALUEColumn, Value)
                    End Set
                End Property


                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).VALUEFICColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).VALUEFICColumn, Value)
                    End Set
                End Property


                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).VALUEQMODEColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).VALUEQMODEColumn, Value)
                    End Set
                End Property


                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property


                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(Me._container, TOPICIDTable).VALUEDBColumn)
                    End Get
                    Set
                        Me.Set(DirectCast(Me._container, TOPICIDTable).VALUEDBColumn, Value)
                    End Set
                End Property


            End Class

        End Class

    End Class

End Namespace
