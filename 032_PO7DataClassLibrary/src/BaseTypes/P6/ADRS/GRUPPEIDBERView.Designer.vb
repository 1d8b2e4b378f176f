Option Strict On
Option Explicit On

Namespace BaseTypes.P6.ADRS

    Partial Public Class GRUPPEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        Protected _GRUPPEIDBER_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_ID1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _GRUPPEIDBER_ID2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Public Sub New(ByVal mt As GRUPPEIDBERTable)
            MyBase.New("ADRS_GRUPPEIDBER", CType(mt, ObroFen.Data.Specialized.ModelTable))
        End Sub

        Public Sub New(ByVal parentRow As ADRSView.ADRSRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_GRUPPEIDBER", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
        End Sub
        Public Sub New(ByVal parentRow As ADRSView.ADRSTable.ADRSRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_GRUPPEIDBER", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
        End Sub

        Public Sub New(ByVal parentRow As GRUPPEIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_GRUPPEIDBER", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
        End Sub
        Public Sub New(ByVal parentRow As GRUPPEIDBERTable.GRUPPEIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("ADRS_GRUPPEIDBER", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
        End Sub
        Protected Overrides Sub CreateColumns()
            With CType(_tables.Value("GRUPPEIDBER"), GRUPPEIDBERTable)
                _GRUPPEIDBER_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_ID", .IDColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_IDColumn)
                _GRUPPEIDBER_IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_IDFIC", .IDFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_IDFICColumn)
                _GRUPPEIDBER_IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_IDQMODE", .IDQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_IDQMODEColumn)
                _GRUPPEIDBER_IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_IDINFOCONDPARAM", .IDINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_IDINFOCONDPARAMColumn)
                _GRUPPEIDBER_IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_IDDB", .IDDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_IDDBColumn)
                _GRUPPEIDBER_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_VALUE", .VALUEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_VALUEColumn)
                _GRUPPEIDBER_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_VALUEFIC", .VALUEFICColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_VALUEFICColumn)
                _GRUPPEIDBER_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_VALUEQMODE", .VALUEQMODEColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_VALUEQMODEColumn)
                _GRUPPEIDBER_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_VALUEINFOCONDPARAM", .VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_VALUEINFOCONDPARAMColumn)
                _GRUPPEIDBER_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_VALUEDB", .VALUEDBColumn, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_VALUEDBColumn)
                _GRUPPEIDBER_ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_ID1", .ID1Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_ID1Column)
                _GRUPPEIDBER_ID2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("GRUPPEIDBER_ID2", .ID2Column, Nothing, Nothing, New ObroFen.Data.ModelColumnFilter() {})
                Columns.Add(_GRUPPEIDBER_ID2Column)
            End With
        End Sub
        Public ReadOnly Property GRUPPEIDBER_IDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_IDFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_IDQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_IDINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_IDDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_ID1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_ID1Column
            End Get
        End Property
        Public ReadOnly Property GRUPPEIDBER_ID2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _GRUPPEIDBER_ID2Column
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New GRUPPEIDBERRowView(Me, CType(innerRow, GRUPPEIDBERTable.GRUPPEIDBERRow))
        End Function

        Public Overrides ReadOnly Property RowType() As Global.System.Type
            Get
                Return GetType(GRUPPEIDBERRowView)
            End Get
        End Property

        Public Class GRUPPEIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ID1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ID2Column As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("GRUPPEIDBER")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {
                .IsPKey = True
                }

                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID1", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                ID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID2", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                AddColumns()

                InitClass()
            End Sub

            Public Sub New(ByVal parentTable As ADRSView.ADRSTable)
                MyBase.New("GRUPPEIDBER", CType(parentTable, ObroFen.Data.Specialized.ModelTable))
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {}) With {
                .IsPKey = True
                }

                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0, New ObroFen.Data.ModelColumnFilter() {})

                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                ID1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID1", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                ID2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ID2", Nothing, New ObroFen.Data.ModelColumnFilter() {})

                AddColumns()

                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New GRUPPEIDBERTable())
            End Function
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(ID1Column)

                ID1Column.ExtendedProperties.Item("ColFunction") = "GALBETO"

                Columns.Add(ID2Column)
            End Sub
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New GRUPPEIDBERView(Me)
                End If
                If TypeOf parentRow Is ADRSView.ADRSRowView Then
                    Return New GRUPPEIDBERView(CType(parentRow, ADRSView.ADRSRowView), parentRelation)
                End If
                If TypeOf parentRow Is ADRSView.ADRSTable.ADRSRow Then
                    Return New GRUPPEIDBERView(CType(parentRow, ADRSView.ADRSTable.ADRSRow), parentRelation)
                End If
                If TypeOf parentRow Is GRUPPEIDBERRowView Then
                    Return New GRUPPEIDBERView(CType(parentRow, GRUPPEIDBERRowView), parentRelation)
                End If
                If TypeOf parentRow Is GRUPPEIDBERTable.GRUPPEIDBERRow Then
                    Return New GRUPPEIDBERView(CType(parentRow, GRUPPEIDBERTable.GRUPPEIDBERRow), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New GRUPPEIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As Global.System.Type
                Get
                    Return GetType(GRUPPEIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.CstTableKindCDXTable
                End Get
            End Property
            Public Class GRUPPEIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As GRUPPEIDBERTable)
                    MyBase.New(table)
                End Sub
                Public Property PKEY() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).PKEYColumn, Value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).REFPKEYColumn, Value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal Value As Integer)
                        Me.Set(CType(_container, GRUPPEIDBERTable).IDXColumn, Value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).IDColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).IDColumn, Value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).IDFICColumn, Value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).IDQMODEColumn, Value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).IDINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).IDDBColumn, Value)
                    End Set
                End Property
                Public Property VALUE() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).VALUEColumn, newValue)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).VALUEFICColumn, Value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).VALUEQMODEColumn, Value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).VALUEINFOCONDPARAMColumn, Value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).VALUEDBColumn, Value)
                    End Set
                End Property
                Public Property ID1() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).ID1Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).ID1Column, Value)
                    End Set
                End Property
                Public Property ID2() As String
                    Get
                        Return Me.Get(CType(_container, GRUPPEIDBERTable).ID2Column)
                    End Get
                    Set(ByVal Value As String)
                        Me.Set(CType(_container, GRUPPEIDBERTable).ID2Column, Value)
                    End Set
                End Property
            End Class
        End Class
        Partial Public Class GRUPPEIDBERRowView
            Inherits ObroFen.Data.ModelRowView
            <System.ComponentModel.DisplayName("ID")>
            Public Property GRUPPEIDBER_ID() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property GRUPPEIDBER_IDFIC() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDFICColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property GRUPPEIDBER_IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDQMODEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property GRUPPEIDBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDINFOCONDPARAMColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("IDDB")>
            Public Property GRUPPEIDBER_IDDB() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_IDDBColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GRUPPEIDBER_DESC")>
            Public Property GRUPPEIDBER_VALUE() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property GRUPPEIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEFICColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEFICColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property GRUPPEIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEQMODEColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property GRUPPEIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEINFOCONDPARAMColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("GRUPPEIDBER")>
            Public Property GRUPPEIDBER_VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEDBColumn)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_VALUEDBColumn, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID1")>
            Public Property GRUPPEIDBER_ID1() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_ID1Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_ID1Column, Value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("ID2")>
            Public Property GRUPPEIDBER_ID2() As String
                Get
                    Return Me.Get(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_ID2Column)
                End Get
                Set(ByVal Value As String)
                    Me.Set(CType(_container, GRUPPEIDBERView).GRUPPEIDBER_ID2Column, Value)
                End Set
            End Property
        End Class
    End Class
End Namespace
