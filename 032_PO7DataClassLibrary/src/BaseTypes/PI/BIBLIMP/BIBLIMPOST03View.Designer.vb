Option Strict On
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports PatConstants.Parameters
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.Interfaces
Imports ObroFen.Common
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Readers
Imports ObroFen.Data.SQLBuilder
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PI.BIBLIMP

    Partial Public Class BIBLIMPOST03View
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Designer"

#Region "Columns"

        Protected _CLASSIFICATION_BER_VALUEColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_BER_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_BER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_BER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CLASSIFICATION_ID_VALUEQMODEColumn As ModelColumn(Of String, String)

        Public Sub New(ByVal mt As BIBLIMPOST03Table)
            MyBase.New("BIBLIMPO_BIBLIMPOST03", mt)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPORowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST03", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As BIBLIMPOST03Table.BIBLIMPOST03Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("BIBLIMPO_BIBLIMPOST03", parentRow, relation)
        End Sub

        Protected Overrides Sub CreateColumns()
            Dim CLASSIFICATION_BER_table As CLASSIFICATION_BERTable = DirectCast(_tables.Value("CLASSIFICATION_BER"), CLASSIFICATION_BERTable)
            Dim CLASSIFICATION_ID_table As CLASSIFICATION_IDTable = DirectCast(_tables.Value("CLASSIFICATION_ID"), CLASSIFICATION_IDTable)

            _CLASSIFICATION_BER_VALUEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_BER_VALUE", CLASSIFICATION_BER_table.VALUEColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_BER_VALUEColumn)
            _CLASSIFICATION_BER_VALUEDBColumn = New ModelColumn(Of String, String)("CLASSIFICATION_BER_VALUEDB", CLASSIFICATION_BER_table.VALUEDBColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_BER_VALUEDBColumn)
            _CLASSIFICATION_BER_VALUEFICColumn = New ModelColumn(Of String, String)("CLASSIFICATION_BER_VALUEFIC", CLASSIFICATION_BER_table.VALUEFICColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_BER_VALUEFICColumn)
            _CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASSIFICATION_BER_VALUEINFOCONDPARAM", CLASSIFICATION_BER_table.VALUEINFOCONDPARAMColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn)
            _CLASSIFICATION_BER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_BER_VALUEQMODE", CLASSIFICATION_BER_table.VALUEQMODEColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_BER_VALUEQMODEColumn)

            _CLASSIFICATION_ID_VALUEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUE", CLASSIFICATION_ID_table.VALUEColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_ID_VALUEColumn)
            _CLASSIFICATION_ID_VALUEDBColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEDB", CLASSIFICATION_ID_table.VALUEDBColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_ID_VALUEDBColumn)
            _CLASSIFICATION_ID_VALUEFICColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEFIC", CLASSIFICATION_ID_table.VALUEFICColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_ID_VALUEFICColumn)
            _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEINFOCONDPARAM", CLASSIFICATION_ID_table.VALUEINFOCONDPARAMColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
            _CLASSIFICATION_ID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CLASSIFICATION_ID_VALUEQMODE", CLASSIFICATION_ID_table.VALUEQMODEColumn, Nothing)
            MyBase.Columns.Add(_CLASSIFICATION_ID_VALUEQMODEColumn)
        End Sub

        Public ReadOnly Property CLASSIFICATION_BER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_BER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_BER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_BER_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_BER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_BER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_BER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_BER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CLASSIFICATION_ID_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CLASSIFICATION_ID_VALUEQMODEColumn
            End Get
        End Property
#End Region

        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New BIBLIMPOST03RowView(Me, DirectCast(innerRow, BIBLIMPOST03Table.BIBLIMPOST03Row))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(BIBLIMPOST03RowView)
            End Get
        End Property

#End Region

#Region "Tables"
        Partial Public Class BIBLIMPOST03Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}

            Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")

            Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")

            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")

            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

#End Region

            Protected Sub New()
                MyBase.New("BIBLIMPOST03")

                Call Me.AddColumns()

                Call Me.InitClass()
            End Sub

            Public Sub New(ByVal parentTable As BIBLIMPOView.BIBLIMPOTable)
                MyBase.New("BIBLIMPOST03", parentTable)

                Call Me.AddColumns()
                Call Me.CreateChildTables()

                Call MyBase.CreateRelation("BIBLIMPOST03_BIBLIMPOST03ST01", MyBase.Columns.Column("PKEY"), MyBase.Column("BIBLIMPOST03ST01", "REFPKEY"), True)

                Call MyBase.CreateRelation("BIBLIMPOST03_CLASSIFICATION_BER", MyBase.Columns.Column("PKEY"), MyBase.Column("CLASSIFICATION_BER", "REFPKEY"), True)

                Call MyBase.CreateRelation("BIBLIMPOST03_CLASSIFICATION_ID", MyBase.Columns.Column("PKEY"), MyBase.Column("CLASSIFICATION_ID", "REFPKEY"), True)

                Call Me.InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BIBLIMPOST03Table)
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
                Dim ST01 = New BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table(Me)
                Dim CLASSIFICATION_BER = New CLASSIFICATION_BERTable(Me)
                Dim CLASSIFICATION_ID = New CLASSIFICATION_IDTable(Me)
            End Sub

            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New BIBLIMPOST03View(Me)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPORowView Then
                    Return New BIBLIMPOST03View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPORowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow Then
                    Return New BIBLIMPOST03View(DirectCast(parentRow, BIBLIMPOView.BIBLIMPOTable.BIBLIMPORow), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03RowView Then
                    Return New BIBLIMPOST03View(DirectCast(parentRow, BIBLIMPOST03View.BIBLIMPOST03RowView), parentRelation)
                ElseIf TypeOf parentRow Is BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row Then
                    Return New BIBLIMPOST03View(DirectCast(parentRow, BIBLIMPOST03View.BIBLIMPOST03Table.BIBLIMPOST03Row), parentRelation)
                End If
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New BIBLIMPOST03Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As Type
                Get
                    Return GetType(BIBLIMPOST03Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.DataTable
                End Get
            End Property

            Public Partial Class BIBLIMPOST03Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BIBLIMPOST03Table)
                    MyBase.New(table)
                End Sub

#Region "Columns"

                Public Property PKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, BIBLIMPOST03Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, BIBLIMPOST03Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, BIBLIMPOST03Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, BIBLIMPOST03Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, BIBLIMPOST03Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, BIBLIMPOST03Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, BIBLIMPOST03Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, BIBLIMPOST03Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return MyBase.Get(Of String)(DirectCast(_container, BIBLIMPOST03Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        MyBase.Set(Of String)(DirectCast(_container, BIBLIMPOST03Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return MyBase.Get(Of Integer)(DirectCast(_container, BIBLIMPOST03Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        MyBase.Set(Of Integer)(DirectCast(_container, BIBLIMPOST03Table).IDXColumn, value)
                    End Set
                End Property

#End Region

#Region "Child relations"

                Public Overloads ReadOnly Property BIBLIMPOST03ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row
                    Get
                        Dim BIBLIMPOST03ST01_table As BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table = DirectCast(GetSafeChildTableProperties("BIBLIMPOST03ST01"), BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table)
                        Dim BIBLIMPOST03ST01_rows = BIBLIMPOST03ST01_table.IndexContainer.GetIndex(BIBLIMPOST03ST01_table.REFPKEYColumn).Rows(PKEY)

                        If BIBLIMPOST03ST01_rows.Count > rowIndex Then
                            Return DirectCast(BIBLIMPOST03ST01_rows(rowIndex), BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row)
                        ElseIf ensureRow Then
                            Dim newRow As BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row
                            Do
                                newRow = DirectCast(BIBLIMPOST03ST01_table.NewRow, BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row)

                                newRow.PKEY = System.Guid.NewGuid.ToString("N")
                                newRow.REFPKEY = PKEY
                                newRow.IDX = BIBLIMPOST03ST01_rows.Count
                                Call BIBLIMPOST03ST01_table.AddRow(newRow)
                            Loop While BIBLIMPOST03ST01_rows.Count <= rowIndex
                            Return newRow
                        End If

                        Return Nothing
                    End Get
                End Property

                Public ReadOnly Property BIBLIMPOST03ST01_Rows As IEnumerable(Of BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row)
                    Get
                        Dim BIBLIMPOST03ST01_table As BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table = DirectCast(GetSafeChildTableProperties("BIBLIMPOST03ST01"), BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table)
                        Return BIBLIMPOST03ST01_table.IndexContainer.GetIndex(BIBLIMPOST03ST01_table.REFPKEYColumn).Rows(PKEY).AsEnumerable(Of BIBLIMPOST03ST01View.BIBLIMPOST03ST01Table.BIBLIMPOST03ST01Row)
                    End Get
                End Property

                Public ReadOnly Property CLASSIFICATION_BER_Row() As BIBLIMPOST03View.CLASSIFICATION_BERTable.CLASSIFICATION_BERRow
                    Get
                        Dim CLASSIFICATION_BER_table As BIBLIMPOST03View.CLASSIFICATION_BERTable = DirectCast(GetSafeChildTableProperties("CLASSIFICATION_BER"), BIBLIMPOST03View.CLASSIFICATION_BERTable)
                        Dim CLASSIFICATION_BER_rows = CLASSIFICATION_BER_table.IndexContainer.GetIndex(CLASSIFICATION_BER_table.REFPKEYColumn).Rows(PKEY)

                        If CLASSIFICATION_BER_rows.Count <> 0 Then
                            Return DirectCast(CLASSIFICATION_BER_rows(0), BIBLIMPOST03View.CLASSIFICATION_BERTable.CLASSIFICATION_BERRow)
                        Else
                            Dim newRow = DirectCast(CLASSIFICATION_BER_table.NewRow, BIBLIMPOST03View.CLASSIFICATION_BERTable.CLASSIFICATION_BERRow)

                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            Call CLASSIFICATION_BER_table.AddRow(newRow)
                            Return newRow
                        End If
                    End Get

                End Property

                Public Property CLASSIFICATION_BER As String
                    Get
                        Return CLASSIFICATION_BER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With CLASSIFICATION_BER_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                                .VALUE3 = Nothing
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property CLASSIFICATION_BER_DESC() As String
                    Get
                        Return CLASSIFICATION_BER_Row.VALUE
                    End Get
                End Property

                Public ReadOnly Property CLASSIFICATION_ID_Row() As BIBLIMPOST03View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow
                    Get
                        Dim CLASSIFICATION_ID_table As BIBLIMPOST03View.CLASSIFICATION_IDTable = DirectCast(GetSafeChildTableProperties("CLASSIFICATION_ID"), BIBLIMPOST03View.CLASSIFICATION_IDTable)
                        Dim CLASSIFICATION_ID_rows = CLASSIFICATION_ID_table.IndexContainer.GetIndex(CLASSIFICATION_ID_table.REFPKEYColumn).Rows(PKEY)

                        If CLASSIFICATION_ID_rows.Count <> 0 Then
                            Return DirectCast(CLASSIFICATION_ID_rows(0), BIBLIMPOST03View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)
                        Else
                            Dim newRow = DirectCast(CLASSIFICATION_ID_table.NewRow, BIBLIMPOST03View.CLASSIFICATION_IDTable.CLASSIFICATION_IDRow)

                            newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            newRow.REFPKEY = PKEY
                            Call CLASSIFICATION_ID_table.AddRow(newRow)
                            Return newRow
                        End If
                    End Get

                End Property

                Public Property CLASSIFICATION_ID As String
                    Get
                        Return CLASSIFICATION_ID_Row.VALUEDB
                    End Get
                    Set(value As String)
                        With CLASSIFICATION_ID_Row
                            If Not Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property CLASSIFICATION_ID_DESC() As String
                    Get
                        Return CLASSIFICATION_ID_Row.VALUE
                    End Get
                End Property

#End Region

            End Class

        End Class
#End Region

#Region "Row views"
        Partial Public Class BIBLIMPOST03RowView
            Inherits ObroFen.Data.ModelRowView

            <DisplayName("CLASSIFICATION_BER_DESC")>
            Public Property CLASSIFICATION_BER_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_BER")>
            Public Property CLASSIFICATION_BER_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_BER_VALUEFIC")>
            Public Property CLASSIFICATION_BER_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_BER_VALUEINFOCONDPARAM")>
            Public Property CLASSIFICATION_BER_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_BER_VALUEQMODE")>
            Public Property CLASSIFICATION_BER_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_BER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_ID_DESC")>
            Public Property CLASSIFICATION_ID_VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_ID")>
            Public Property CLASSIFICATION_ID_VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_ID_VALUEFIC")>
            Public Property CLASSIFICATION_ID_VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_ID_VALUEINFOCONDPARAM")>
            Public Property CLASSIFICATION_ID_VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("CLASSIFICATION_ID_VALUEQMODE")>
            Public Property CLASSIFICATION_ID_VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.Set(Of String)(DirectCast(_container, BIBLIMPOST03View).CLASSIFICATION_ID_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class
#End Region

#Region "Views"

#End Region

#Region "Read & Update & Delete"

#End Region

    End Class

End Namespace
