#Region "Usings"

Option Explicit On
Option Strict On
Option Infer On
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Collections
Imports ObroFen.Reporting
Imports ObroFen.Reporting.Commands

#End Region

Namespace BaseTypes.G6.FRMN

Partial Public Class FRMNView
    Inherits ObroFen.Data.Specialized.ModelView

    Public Sub New(ByVal document As FRMNDocument)
        Me.New(New FRMNTable(document))
    End Sub

    Public Sub New(ByVal mt As FRMNTable)
        MyBase.New("FRMN", mt)
    End Sub

    Public Sub New(ByVal parentRow As FRMNRowView, ByVal relation As ModelRelation)
        MyBase.New("FRMN", parentRow, relation)
    End Sub

    Public Sub New(ByVal parentRow As FRMNTable.FRMNRow, ByVal relation As ModelRelation)
        MyBase.New("FRMN", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        Dim mt As FRMNTable = CType(_tables("FRMN"), FRMNTable)
        _FRMN_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FRMN_BEZEICHNUNG", mt.BEZEICHNUNGColumn, Nothing, Nothing)
        Columns.Add(_FRMN_BEZEICHNUNGColumn)
        _FRMN_MASKCOLORColumn = New ModelColumn(Of Double, Double)("FRMN_MASKCOLOR", mt.MASKCOLORColumn, Nothing, 0.0)
        Columns.Add(_FRMN_MASKCOLORColumn)
        _FRMN_PKEYColumn = New ModelColumn(Of String, String)("FRMN_PKEY", mt.PKEYColumn, Nothing, Nothing)
        Columns.Add(_FRMN_PKEYColumn)
    End Sub

    Protected _FRMN_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Public ReadOnly Property FRMN_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMN_BEZEICHNUNGColumn
        End Get
    End Property

    Protected _FRMN_MASKCOLORColumn As ModelColumn(Of Double, Double)
    Public ReadOnly Property FRMN_MASKCOLORColumn() As ModelColumn(Of Double, Double)
        Get
            Return _FRMN_MASKCOLORColumn
        End Get
    End Property

    Protected _FRMN_PKEYColumn As ModelColumn(Of String, String)
    Public ReadOnly Property FRMN_PKEYColumn() As ModelColumn(Of String, String)
        Get
            Return _FRMN_PKEYColumn
        End Get
    End Property

    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New FRMNRowView(Me, CType(innerRow, FRMNTable.FRMNRow))
    End Function

    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(FRMNRowView)
        End Get
    End Property

#Region "Table Classes"

    Public Class FRMNTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Public ReadOnly MASKCOLORColumn As ModelColumn(Of Double) = New ModelColumn(Of Double)("MASKCOLOR", 0.0)

        Protected Sub New()
            MyBase.New("FRMN")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal document As FRMNDocument)
            MyBase.New("FRMN", document)
            AddColumns()
            CreateChildTables()
            CreateRelation("FRMN_USERDATAENIDBER", Columns("PKEY"), Me("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("FRMN_USERDATZUIDBER", Columns("PKEY"), Me("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FRMNTable)
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(BEZEICHNUNGColumn)
            Columns.Add(MASKCOLORColumn)
        End Sub

        Protected Overridable Sub CreateChildTables()
            Dim table_USERDATAENIDBER As New FRMNView.USERDATAENIDBERTable(Me)
            Dim table_USERDATZUIDBER As New FRMNView.USERDATZUIDBERTable(Me)
        End Sub

        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New FRMNView(Me)
        End Function

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New FRMNRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(FRMNRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Main
            End Get
        End Property

#Region "Row Class"

        Public Class FRMNRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As FRMNTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, FRMNTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FRMNTable).PKEYColumn, value)
                End Set
            End Property

            Public Property BEZEICHNUNG() As String
                Get
                    Return Me.Get(CType(_container, FRMNTable).BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, FRMNTable).BEZEICHNUNGColumn, value)
                End Set
            End Property

            Public Property MASKCOLOR() As Double
                Get
                    Return Me.Get(CType(_container, FRMNTable).MASKCOLORColumn)
                End Get
                Set(ByVal value As Double)
                    Me.Set(CType(_container, FRMNTable).MASKCOLORColumn, value)
                End Set
            End Property

            Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim userdataTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                    Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Dim selectedRows As ModelRowCollection = userdataTable.IndexContainer.GetIndex(userdataTable.REFPKEYColumn).Rows(Me.PKEY)
                    If selectedRows.Count <> 0 Then
                        result = CType(selectedRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                    Else
                        result = CType(userdataTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        userdataTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property LastModifiedBy() As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim userdataRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                    If Not CommonFunctions.Compare.[String].Invoke(userdataRow.VALUEDB, value) Then
                        userdataRow.VALUEDB = value
                        userdataRow.VALUE = value
                    End If
                End Set
            End Property

            Public ReadOnly Property LastModifiedBy_DESC() As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim userdataTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                    Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Dim selectedRows As ModelRowCollection = userdataTable.IndexContainer.GetIndex(userdataTable.REFPKEYColumn).Rows(Me.PKEY)
                    If selectedRows.Count <> 0 Then
                        result = CType(selectedRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                    Else
                        result = CType(userdataTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                        result.PKEY = System.Guid.NewGuid.ToString("N")
                        result.REFPKEY = Me.PKEY
                        userdataTable.AddRow(result)
                    End If
                    Return result
                End Get
            End Property

            Public Property Author() As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    Dim userdataRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                    If Not CommonFunctions.Compare.[String].Invoke(userdataRow.VALUEDB, value) Then
                        userdataRow.VALUEDB = value
                        userdataRow.VALUE = value
                    End If
                End Set
            End Property

            Public ReadOnly Property Author_DESC() As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property
        End Class

#End Region

    End Class

    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As FRMNTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FRMNView.USERDATAENIDBERTable)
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
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.UserData
            End Get
        End Property

#Region "Row Class"

        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(ByVal parentTable As FRMNTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New FRMNView.USERDATZUIDBERTable)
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
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.UserData
            End Get
        End Property

#Region "Row Class"

        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX() As Integer
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB() As String
                Get
                    Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

#End Region

#Region "Row Class"

    Partial Public Class FRMNRowView
        Inherits ModelRowView

        <System.ComponentModel.DisplayName("BEZEICHNUNG")>
        Public Property FRMN_BEZEICHNUNG As String
            Get
                Return Me.[Get](CType(CType(_container, FRMNView).FRMN_BEZEICHNUNGColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](CType(CType(_container, FRMNView).FRMN_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("MASKCOLOR")>
        Public Property FRMN_MASKCOLOR As Double
            Get
                Return Me.[Get](CType(CType(_container, FRMNView).FRMN_MASKCOLORColumn, ModelColumn(Of Double)))
            End Get
            Set(ByVal value As Double)
                Me.[Set](CType(CType(_container, FRMNView).FRMN_MASKCOLORColumn, ModelColumn(Of Double)), value)
            End Set
        End Property

        <System.ComponentModel.DisplayName("PKEY")>
        Public Property FRMN_PKEY As String
            Get
                Return Me.[Get](CType(CType(_container, FRMNView).FRMN_PKEYColumn, ModelColumn(Of String)))
            End Get
            Set(ByVal value As String)
                Me.[Set](CType(CType(_container, FRMNView).FRMN_PKEYColumn, ModelColumn(Of String)), value)
            End Set
        End Property

    End Class

#End Region

End Class

End Namespace
