Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PI.LETT
Partial Public Class LETTST02ST01View
    Inherits ObroFen.Data.Specialized.ModelView

    'Kolonnendefinitionen
    Protected _LETTST02ST01_CLASSVALUEColumn As ModelColumn(Of String, String)

    'Methoden
    Public Sub New(ByVal mt As LETTST02ST01Table)
        MyBase.New("LETTST02_LETTST02ST01", mt)
    End Sub
    Public Sub New(ByVal parentRow As LETTST02View.LETTST02RowView, ByVal relation As ModelRelation)
        MyBase.New("LETTST02_LETTST02ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As LETTST02View.LETTST02Table.LETTST02Row, ByVal relation As ModelRelation)
        MyBase.New("LETTST02_LETTST02ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As LETTST02ST01RowView, ByVal relation As ModelRelation)
        MyBase.New("LETTST02_LETTST02ST01", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As LETTST02ST01Table.LETTST02ST01Row, ByVal relation As ModelRelation)
        MyBase.New("LETTST02_LETTST02ST01", parentRow, relation)
    End Sub
    Protected Overrides Sub CreateColumns()
        Dim mt As LETTST02ST01Table = DirectCast(_tables("LETTST02ST01"), LETTST02ST01Table)
        _LETTST02ST01_CLASSVALUEColumn = New ModelColumn(Of String, String)("LETTST02ST01_CLASSVALUE", mt.CLASSVALUEColumn, Nothing)
        Columns.Add(_LETTST02ST01_CLASSVALUEColumn)

    End Sub
    Public ReadOnly Property LETTST02ST01_CLASSVALUEColumn() As ModelColumn(Of String, String)
        Get
            Return _LETTST02ST01_CLASSVALUEColumn
        End Get
    End Property
    Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
        Return New LETTST02ST01RowView(Me, DirectCast(innerRow, LETTST02ST01Table.LETTST02ST01Row))
    End Function
    Public Overrides ReadOnly Property RowType() As System.Type
        Get
            Return GetType(LETTST02ST01RowView)
        End Get
    End Property

    '===================================================================
    'Definitionen für Tabelle LETTST02ST01
    Public Class LETTST02ST01Table
        Inherits ObroFen.Data.Specialized.ModelTable
        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly USERDATZUIDBERColumn As New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
        Public ReadOnly USERDATAENIDBERColumn As New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly REFPKEYMAINColumn As New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly CLASSVALUEColumn As New ModelColumn(Of String)("CLASSVALUE", Nothing)
        'Methoden
        Protected Sub New()
            MyBase.New("LETTST02ST01")
            AddColumns()
            InitClass()
        End Sub
        Public Sub New(ByVal parentTable As LETTST02View.LETTST02Table)
            MyBase.New("LETTST02ST01", parentTable)
            AddColumns()
            InitClass()
        End Sub
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New LETTST02ST01Table)
        End Function
        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(USERDATZUIDBERColumn)
            Columns.Add(USERDATAENIDBERColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(REFPKEYMAINColumn)
            Columns.Add(IDXColumn)
            Columns.Add(CLASSVALUEColumn)
        End Sub
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
            If parentRow Is Nothing Then
                Return (New LETTST02ST01View(Me))
            ElseIf TypeOf parentRow Is LETTST02View.LETTST02RowView Then
                Return (New LETTST02ST01View(DirectCast(parentRow, LETTST02View.LETTST02RowView), parentRelation))
            ElseIf TypeOf parentRow Is LETTST02View.LETTST02Table.LETTST02Row Then
                Return (New LETTST02ST01View(DirectCast(parentRow, LETTST02View.LETTST02Table.LETTST02Row), parentRelation))
            ElseIf TypeOf parentRow Is LETTST02ST01View.LETTST02ST01RowView Then
                Return (New LETTST02ST01View(DirectCast(parentRow, LETTST02ST01View.LETTST02ST01RowView), parentRelation))
            ElseIf TypeOf parentRow Is LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row Then
                Return (New LETTST02ST01View(DirectCast(parentRow, LETTST02ST01View.LETTST02ST01Table.LETTST02ST01Row), parentRelation))
            Else
                Return (MyBase.CreateView(parentRelation, parentRow))
            End If
        End Function
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function
        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New LETTST02ST01Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(LETTST02ST01Row)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.UserDataTable
            End Get
        End Property
        '---------------------------------------------------------
        'Definitionen für Zeile
        Public Class LETTST02ST01Row
            Inherits ObroFen.Data.ModelRow
            'Methoden
            Public Sub New(ByVal table As LETTST02ST01Table)
                MyBase.New(table)
            End Sub
            Public Property PKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LETTST02ST01Table).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, LETTST02ST01Table).PKEYColumn, value)
                End Set
            End Property
            Public Property USERDATZUIDBER() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LETTST02ST01Table).USERDATZUIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, LETTST02ST01Table).USERDATZUIDBERColumn, value)
                End Set
            End Property
            Public Property USERDATAENIDBER() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LETTST02ST01Table).USERDATAENIDBERColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, LETTST02ST01Table).USERDATAENIDBERColumn, value)
                End Set
            End Property
            Public Property REFPKEY() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LETTST02ST01Table).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, LETTST02ST01Table).REFPKEYColumn, value)
                End Set
            End Property
            Public Property REFPKEYMAIN() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LETTST02ST01Table).REFPKEYMAINColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, LETTST02ST01Table).REFPKEYMAINColumn, value)
                End Set
            End Property
            Public Property IDX() As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, LETTST02ST01Table).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    [Set](DirectCast(_container, LETTST02ST01Table).IDXColumn, value)
                End Set
            End Property
            Public Property CLASSVALUE() As String
                Get
                    Return [Get](Of String)(DirectCast(_container, LETTST02ST01Table).CLASSVALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](DirectCast(_container, LETTST02ST01Table).CLASSVALUEColumn, value)
                End Set
            End Property
        End Class
        'Ende der Definition der Zeilen


    End Class
    'Ende der Definitionen für Tabelle LETTST02ST01

    '===================================================================
    'Definitionen für Tabellen-View
    Partial Public Class LETTST02ST01RowView
        Inherits ObroFen.Data.ModelRowView
        <DisplayName("CLASSVALUE")> _
        Public Property LETTST02ST01_CLASSVALUE() As String
            Get
                Return [Get](Of String)(DirectCast(_container, LETTST02ST01View).LETTST02ST01_CLASSVALUEColumn)
            End Get
            Set(ByVal value As String)
                [Set](Of String)(DirectCast(_container, LETTST02ST01View).LETTST02ST01_CLASSVALUEColumn, value)
            End Set
        End Property
    End Class

End Class
End Namespace
