Imports System.CodeDom.Compiler
Imports System.Collections.Generic
Imports System.Windows
Imports System.ComponentModel
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic


Namespace BaseTypes.PS.DIALOG
Partial Public Class DIALOGST01View
    Inherits ObroFen.Data.Specialized.ModelView


#Region "Ctor"

    Public Sub New(mt As DIALOGST01Table)
        MyBase.New("DIALOG_DIALOGST01", mt)
    End Sub

    Public Sub New(parentRow As DIALOGView.DIALOGRowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("DIALOG_DIALOGST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As DIALOGView.DIALOGTable.DIALOGRow, relation As ObroFen.Data.ModelRelation)
        MyBase.New("DIALOG_DIALOGST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As DIALOGST01RowView, relation As ObroFen.Data.ModelRelation)
        MyBase.New("DIALOG_DIALOGST01", parentRow, relation)
    End Sub

    Public Sub New(parentRow As DIALOGST01Table.DIALOGST01Row, relation As ObroFen.Data.ModelRelation)
        MyBase.New("DIALOG_DIALOGST01", parentRow, relation)
    End Sub


#End Region

#Region "View Columns"
    Protected _DIALOGST01_CODEBEHINDColumn As ModelColumn(Of String, String)
    Protected _DIALOGST01_COMPILEXAMLColumn As ModelColumn(Of String, String)
    Protected _DIALOGST01_DIALOGBUTTONSColumn As ModelColumn(Of Integer, Integer)
    Protected _DIALOGST01_DIALOGDESCColumn As ModelColumn(Of String, String)
    Protected _DIALOGST01_DIALOGIDColumn As ModelColumn(Of String, String)
    Protected _DIALOGST01_WINDOWTITLEColumn As ModelColumn(Of String, String)
    Protected _DIALOGST01_XAMLColumn As ModelColumn(Of String, String)

    Protected Overrides Sub CreateColumns()
        Dim table As DIALOGST01Table = CType(_tables.Value("DIALOGST01"), DIALOGST01Table)
        _DIALOGST01_CODEBEHINDColumn = New ModelColumn(Of String, String)("DIALOGST01_CODEBEHIND", table.CODEBEHINDColumn, Nothing, Nothing)
        Columns.Add(_DIALOGST01_CODEBEHINDColumn)
        _DIALOGST01_COMPILEXAMLColumn = New ModelColumn(Of String, String)("DIALOGST01_COMPILEXAML", table.COMPILEXAMLColumn, Nothing, Nothing)
        Columns.Add(_DIALOGST01_COMPILEXAMLColumn)
        _DIALOGST01_DIALOGBUTTONSColumn = New ModelColumn(Of Integer, Integer)("DIALOGST01_DIALOGBUTTONS", table.DIALOGBUTTONSColumn, Nothing, 0)
        Columns.Add(_DIALOGST01_DIALOGBUTTONSColumn)
        _DIALOGST01_DIALOGDESCColumn = New ModelColumn(Of String, String)("DIALOGST01_DIALOGDESC", table.DIALOGDESCColumn, Nothing, Nothing)
        Columns.Add(_DIALOGST01_DIALOGDESCColumn)
        _DIALOGST01_DIALOGIDColumn = New ModelColumn(Of String, String)("DIALOGST01_DIALOGID", table.DIALOGIDColumn, Nothing, Nothing)
        Columns.Add(_DIALOGST01_DIALOGIDColumn)
        _DIALOGST01_WINDOWTITLEColumn = New ModelColumn(Of String, String)("DIALOGST01_WINDOWTITLE", table.WINDOWTITLEColumn, Nothing, Nothing)
        Columns.Add(_DIALOGST01_WINDOWTITLEColumn)
        _DIALOGST01_XAMLColumn = New ModelColumn(Of String, String)("DIALOGST01_XAML", table.XAMLColumn, Nothing, Nothing)
        Columns.Add(_DIALOGST01_XAMLColumn)
    End Sub

    Public ReadOnly Property DIALOGST01_CODEBEHINDColumn As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01_CODEBEHINDColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01_COMPILEXAMLColumn As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01_COMPILEXAMLColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01_DIALOGBUTTONSColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _DIALOGST01_DIALOGBUTTONSColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01_DIALOGDESCColumn As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01_DIALOGDESCColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01_DIALOGIDColumn As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01_DIALOGIDColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01_WINDOWTITLEColumn As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01_WINDOWTITLEColumn
        End Get
    End Property

    Public ReadOnly Property DIALOGST01_XAMLColumn As ModelColumn(Of String, String)
        Get
            Return _DIALOGST01_XAMLColumn
        End Get
    End Property


#End Region

#Region "NewRow"

    Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New DIALOGST01RowView(Me, CType(innerRow, DIALOGST01Table.DIALOGST01Row))
    End Function

#End Region

#Region "RowType"

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(DIALOGST01RowView)
        End Get
    End Property

#End Region

    Public Class DIALOGST01Table
        Inherits ObroFen.Data.Specialized.ModelTable

#Region "Ctor"

        Protected Sub New()
            MyBase.New("DIALOGST01")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(parentTable As DIALOGView.DIALOGTable)
            MyBase.New("DIALOGST01", parentTable)
            AddColumns()
            CreateChildTables()

            CreateRelation("DIALOGST01_DIALOGST01ST01", Columns.Column("PKEY"), Column("DIALOGST01ST01", "REFPKEY"), True)

            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable

            Return InitClone(New DIALOGST01Table())
        End Function

#End Region

#Region "Columns"

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly DIALOGIDColumn As New ModelColumn(Of String)("DIALOGID", Nothing)
        Public ReadOnly DIALOGDESCColumn As New ModelColumn(Of String)("DIALOGDESC", Nothing)
        Public ReadOnly XAMLColumn As New ModelColumn(Of String)("XAML", Nothing)
        Public ReadOnly WINDOWTITLEColumn As New ModelColumn(Of String)("WINDOWTITLE", Nothing)
        Public ReadOnly COMPILEXAMLColumn As New ModelColumn(Of String)("COMPILEXAML", Nothing)
        Public ReadOnly CODEBEHINDColumn As New ModelColumn(Of String)("CODEBEHIND", Nothing)
        Public ReadOnly DIALOGBUTTONSColumn As New ModelColumn(Of Integer)("DIALOGBUTTONS", 0)

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(DIALOGIDColumn)
            Columns.Add(DIALOGDESCColumn)
            Columns.Add(XAMLColumn)
            Columns.Add(WINDOWTITLEColumn)
            Columns.Add(COMPILEXAMLColumn)
            Columns.Add(CODEBEHINDColumn)
            Columns.Add(DIALOGBUTTONSColumn)
        End Sub

#End Region

#Region "Child Tables"

        Protected Overridable Sub CreateChildTables()
            Dim DIALOGST01ST01 As New DIALOGST01ST01View.DIALOGST01ST01Table(Me)

        End Sub

#End Region

#Region "Default View"

        Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

            If parentRow Is Nothing Then
                Return New DIALOGST01View(Me)

            ElseIf TypeOf (parentRow) Is DIALOGView.DIALOGRowView Then
                Return New DIALOGST01View(CType(parentRow, DIALOGView.DIALOGRowView), parentRelation)

            ElseIf TypeOf (parentRow) Is DIALOGView.DIALOGTable.DIALOGRow Then
                Return New DIALOGST01View(CType(parentRow, DIALOGView.DIALOGTable.DIALOGRow), parentRelation)

            ElseIf TypeOf (parentRow) Is DIALOGST01View.DIALOGST01RowView Then
                Return New DIALOGST01View(CType(parentRow, DIALOGST01View.DIALOGST01RowView), parentRelation)

            ElseIf TypeOf (parentRow) Is DIALOGST01View.DIALOGST01Table.DIALOGST01Row Then
                Return New DIALOGST01View(CType(parentRow, DIALOGST01View.DIALOGST01Table.DIALOGST01Row), parentRelation)
            End If

            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region

#Region "NewRow"

        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New DIALOGST01Row(Me))
        End Function
#End Region

#Region "RowType"

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(DIALOGST01Row)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.SubTable
            End Get
        End Property

#End Region

#Region "RowClass"

        Public Class DIALOGST01Row
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As DIALOGST01Table)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).PKEYColumn, value)
                End Set
            End Property

            Public Property USERDATZUIDBER As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).USERDATZUIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property

            Public Property USERDATAENIDBER As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).USERDATAENIDBERColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).REFPKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEYMAIN As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).REFPKEYMAINColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](CType(_container, DIALOGST01Table).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, DIALOGST01Table).IDXColumn, value)
                End Set
            End Property

            Public Property DIALOGID As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).DIALOGIDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).DIALOGIDColumn, value)
                End Set
            End Property

            Public Property DIALOGDESC As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).DIALOGDESCColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).DIALOGDESCColumn, value)
                End Set
            End Property

            Public Property XAML As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).XAMLColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).XAMLColumn, value)
                End Set
            End Property

            Public Property WINDOWTITLE As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).WINDOWTITLEColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).WINDOWTITLEColumn, value)
                End Set
            End Property

            Public Property COMPILEXAML As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).COMPILEXAMLColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).COMPILEXAMLColumn, value)
                End Set
            End Property

            Public Property CODEBEHIND As String
                Get
                    Return [Get](CType(_container, DIALOGST01Table).CODEBEHINDColumn)
                End Get
                Set(value As String)
                    [Set](CType(_container, DIALOGST01Table).CODEBEHINDColumn, value)
                End Set
            End Property

            Public Property DIALOGBUTTONS As Integer
                Get
                    Return [Get](CType(_container, DIALOGST01Table).DIALOGBUTTONSColumn)
                End Get
                Set(value As Integer)
                    [Set](CType(_container, DIALOGST01Table).DIALOGBUTTONSColumn, value)
                End Set
            End Property

#Region "Child tables"

            <System.Runtime.CompilerServices.IndexerName("DIALOGST01ST01_Row")>
            Default Public ReadOnly Property DIALOGST01ST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DIALOGST01ST01View.DIALOGST01ST01Table.DIALOGST01ST01Row
                Get
                    Dim result As DIALOGST01ST01View.DIALOGST01ST01Table.DIALOGST01ST01Row
                    Dim CTable As DIALOGST01ST01View.DIALOGST01ST01Table = GetSafeChildTableProperties("DIALOGST01ST01")
                    Dim Rows As ObroFen.Data.Collections.ModelRowCollection = CTable.IndexContainer.GetIndex({CTable.REFPKEYColumn}).Rows(PKEY)
                    If (Rows.Count > rowIndex) Then
                        result = CType(Rows(rowIndex), DIALOGST01ST01View.DIALOGST01ST01Table.DIALOGST01ST01Row)
                    ElseIf ensureRow Then
                        Do
                            result = CType(CTable.NewRow(), DIALOGST01ST01View.DIALOGST01ST01Table.DIALOGST01ST01Row)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY
                            result.IDX = Rows.Count
                            CTable.AddRow(result)
                        Loop While (Rows.Count <= rowIndex)
                    Else
                        result = Nothing
                    End If
                    Return result
                End Get
            End Property

            Public ReadOnly Property DIALOGST01ST01_Rows() As IEnumerable(Of DIALOGST01ST01View.DIALOGST01ST01Table.DIALOGST01ST01Row)
                Get
                    Dim CTable As DIALOGST01ST01View.DIALOGST01ST01Table = GetSafeChildTableProperties("DIALOGST01ST01")
                    Dim Rows As ObroFen.Data.Collections.ModelRowCollection = CTable.IndexContainer.GetIndex({CTable.REFPKEYColumn}).Rows(PKEY)
                    Return Rows.AsEnumerable(Of DIALOGST01ST01View.DIALOGST01ST01Table.DIALOGST01ST01Row)()
                End Get
            End Property

#End Region

        End Class

#End Region

    End Class


    Partial Public Class DIALOGST01RowView
        Inherits ObroFen.Data.ModelRowView

        <DisplayName("CODEBEHIND")>
        Public Property DIALOGST01_CODEBEHIND As String
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_CODEBEHINDColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_CODEBEHINDColumn, value)
            End Set
        End Property
        <DisplayName("COMPILEXAML")>
        Public Property DIALOGST01_COMPILEXAML As String
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_COMPILEXAMLColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_COMPILEXAMLColumn, value)
            End Set
        End Property
        <DisplayName("DIALOGBUTTONS")>
        Public Property DIALOGST01_DIALOGBUTTONS As Integer
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_DIALOGBUTTONSColumn)
            End Get
            Set(value As Integer)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_DIALOGBUTTONSColumn, value)
            End Set
        End Property
        <DisplayName("DIALOGDESC")>
        Public Property DIALOGST01_DIALOGDESC As String
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_DIALOGDESCColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_DIALOGDESCColumn, value)
            End Set
        End Property
        <DisplayName("DIALOGID")>
        Public Property DIALOGST01_DIALOGID As String
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_DIALOGIDColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_DIALOGIDColumn, value)
            End Set
        End Property
        <DisplayName("WINDOWTITLE")>
        Public Property DIALOGST01_WINDOWTITLE As String
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_WINDOWTITLEColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_WINDOWTITLEColumn, value)
            End Set
        End Property
        <DisplayName("XAML")>
        Public Property DIALOGST01_XAML As String
            Get
                Return [Get](CType(_container, DIALOGST01View).DIALOGST01_XAMLColumn)
            End Get
            Set(value As String)
                [Set](CType(_container, DIALOGST01View).DIALOGST01_XAMLColumn, value)
            End Set
        End Property
    End Class

End Class

End Namespace
