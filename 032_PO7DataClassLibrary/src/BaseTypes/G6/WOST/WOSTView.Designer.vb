Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports PatConstants
Imports ObroFen.Commands
Imports ObroFen.Data.Core
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PO7DataClassLibrary.BaseTypes.G6.WOST.WOSTView

Namespace BaseTypes.G6.WOST

Partial Public Class WOSTView
    Inherits ObroFen.Data.Specialized.ModelView

    Sub New(document As WOSTDocument)
        Me.New(New WOSTTable(document))
    End Sub

    Sub New(mt As WOSTTable)
        MyBase.New("WOST", mt)
    End Sub

    Sub New(parentRow As WOSTRowView, relation As ModelRelation)
        MyBase.New("WOST", parentRow, relation)
    End Sub

    Sub New(parentRow As WOSTTable.WOSTRow, relation As ModelRelation)
        MyBase.New("WOST", parentRow, relation)
    End Sub

    Protected Overrides Sub CreateColumns()
        Dim t As WOSTTable = DirectCast(_tables.Value("WOST"), WOSTTable)

        _WOST_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("WOST_BEZEICHNUNG", t.BEZEICHNUNGColumn)
        MyBase.Columns.Add(_WOST_BEZEICHNUNGColumn)
        _WOST_DRUPORTColumn = New ModelColumn(Of String, String)("WOST_DRUPORT", t.DRUPORTColumn)
        MyBase.Columns.Add(_WOST_DRUPORTColumn)
        _WOST_LAGORTColumn = New ModelColumn(Of String, String)("WOST_LAGORT", t.LAGORTColumn)
        MyBase.Columns.Add(_WOST_LAGORTColumn)
        _WOST_PKEYColumn = New ModelColumn(Of String, String)("WOST_PKEY", t.PKEYColumn)
        MyBase.Columns.Add(_WOST_PKEYColumn)
        _WOST_SYSNAMEColumn = New ModelColumn(Of String, String)("WOST_SYSNAME", t.SYSNAMEColumn)
        MyBase.Columns.Add(_WOST_SYSNAMEColumn)

    End Sub


    Protected _WOST_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Public ReadOnly Property WOST_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _WOST_BEZEICHNUNGColumn
        End Get
    End Property

    Protected _WOST_DRUPORTColumn As ModelColumn(Of String, String)
    Public ReadOnly Property WOST_DRUPORTColumn As ModelColumn(Of String, String)
        Get
            Return _WOST_DRUPORTColumn
        End Get
    End Property

    Protected _WOST_LAGORTColumn As ModelColumn(Of String, String)
    Public ReadOnly Property WOST_LAGORTColumn As ModelColumn(Of String, String)
        Get
            Return _WOST_LAGORTColumn
        End Get
    End Property

    Protected _WOST_PKEYColumn As ModelColumn(Of String, String)
    Public ReadOnly Property WOST_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _WOST_PKEYColumn
        End Get
    End Property

    Protected _WOST_SYSNAMEColumn As ModelColumn(Of String, String)
    Public ReadOnly Property WOST_SYSNAMEColumn As ModelColumn(Of String, String)
        Get
            Return _WOST_SYSNAMEColumn
        End Get
    End Property

    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New WOSTRowView(Me, CType(innerRow, WOSTTable.WOSTRow))
    End Function

    Public Overrides ReadOnly Property RowType As Type
        Get
            Return GetType(WOSTRowView)
        End Get
    End Property


#Region " TABLE -> WOST "
    Public Class WOSTTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly BEZEICHNUNGColumn As New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
        Public ReadOnly SYSNAMEColumn As New ModelColumn(Of String)("SYSNAME", Nothing)
        Public ReadOnly DRUPORTColumn As New ModelColumn(Of String)("DRUPORT", Nothing)
        Public ReadOnly LAGORTColumn As New ModelColumn(Of String)("LAGORT", Nothing)

        Protected Sub New()
            MyBase.New("WOST")
            AddColumns()
            InitClass()
        End Sub

        Sub New(document As WOSTDocument)
            MyBase.New("WOST", document)
            AddColumns()
            CreateChildTables()
            CreateRelation("WOST_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
            CreateRelation("WOST_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New WOSTTable())
        End Function

        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(BEZEICHNUNGColumn)
            MyBase.Columns.Add(SYSNAMEColumn)
            MyBase.Columns.Add(DRUPORTColumn)
            MyBase.Columns.Add(LAGORTColumn)

        End Sub

        Protected Overridable Sub CreateChildTables()

            Dim USERDATAENIDBER As New USERDATAENIDBERTable(Me)
            Dim USERDATZUIDBER As New USERDATZUIDBERTable(Me)

        End Sub

        Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New WOSTView(Me)
        End Function


        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
            Return result
        End Function


        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New WOSTRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WOSTRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.T_01_NORMAL
            End Get
        End Property


#Region " ROW -> WOST "
        Public Class WOSTRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As WOSTTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, WOSTTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, WOSTTable).PKEYColumn, value)
                End Set
            End Property



            Public Property BEZEICHNUNG As String
                Get
                    Return [Get](Of String)(CType(_container, WOSTTable).BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, WOSTTable).BEZEICHNUNGColumn, value)
                End Set
            End Property



            Public Property SYSNAME As String
                Get
                    Return [Get](Of String)(CType(_container, WOSTTable).SYSNAMEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, WOSTTable).SYSNAMEColumn, value)
                End Set
            End Property



            Public Property DRUPORT As String
                Get
                    Return [Get](Of String)(CType(_container, WOSTTable).DRUPORTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, WOSTTable).DRUPORTColumn, value)
                End Set
            End Property



            Public Property LAGORT As String
                Get
                    Return [Get](Of String)(CType(_container, WOSTTable).LAGORTColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, WOSTTable).LAGORTColumn, value)
                End Set
            End Property


            Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                Get
                    Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow
                    With CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim helper As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)

                        If (helper.Count <> 0) Then
                            result = CType(helper(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        Else
                            result = CType(.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY ' set FK
                            .AddRow(result)
                        End If

                    End With

                    Return result
                End Get
            End Property

            Public Property LastModifiedBy As String
                Get
                    Return USERDATAENIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATAENIDBER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property LastModifiedBy_DESC As String
                Get
                    Return USERDATAENIDBER_Row.VALUE
                End Get
            End Property

            Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                Get
                    Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow
                    With CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim helper As ObroFen.Data.Collections.ModelRowCollection = .IndexContainer.GetIndex(.REFPKEYColumn).Rows(PKEY)

                        If (helper.Count <> 0) Then
                            result = CType(helper(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        Else
                            result = CType(.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                            result.PKEY = System.Guid.NewGuid.ToString("N")
                            result.REFPKEY = PKEY ' set FK
                            .AddRow(result)
                        End If

                    End With

                    Return result
                End Get
            End Property

            Public Property Author As String
                Get
                    Return USERDATZUIDBER_Row.VALUEDB
                End Get
                Set(value As String)
                    With USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
                            .VALUEDB = value
                            .VALUE = value
                        End If
                    End With
                End Set
            End Property
            Public ReadOnly Property Author_DESC As String
                Get
                    Return USERDATZUIDBER_Row.VALUE
                End Get
            End Property


        End Class
#End Region


    End Class
#End Region

#Region " TABLE -> USERDATAENIDBER "
    '''<Summary> 
    ''' USERDATAENIDBER
    '''</Summary> 
    Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USERDATAENIDBER")
            AddColumns()
            InitClass()
        End Sub


        Sub New(parentTable As WOSTTable)
            MyBase.New("USERDATAENIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATAENIDBERTable())
        End Function

        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)

        End Sub


        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATAENIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATAENIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.FIELDDEFINITION
            End Get
        End Property

#Region " ROW -> USERDATAENIDBER "
        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
#End Region


    End Class
#End Region

#Region " TABLE -> USERDATZUIDBER "
    '''<Summary> 
    ''' USERDATZUIDBER
    '''</Summary> 
    Public Class USERDATZUIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
        Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
        Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
        Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
        Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("USERDATZUIDBER")
            AddColumns()
            InitClass()
        End Sub


        Sub New(parentTable As WOSTTable)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
        End Function

        Protected Sub AddColumns()
            MyBase.Columns.Add(PKEYColumn)
            MyBase.Columns.Add(REFPKEYColumn)
            MyBase.Columns.Add(IDXColumn)
            MyBase.Columns.Add(IDColumn)
            MyBase.Columns.Add(IDFICColumn)
            MyBase.Columns.Add(IDQMODEColumn)
            MyBase.Columns.Add(IDINFOCONDPARAMColumn)
            MyBase.Columns.Add(IDDBColumn)
            MyBase.Columns.Add(VALUEColumn)
            MyBase.Columns.Add(VALUEFICColumn)
            MyBase.Columns.Add(VALUEQMODEColumn)
            MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
            MyBase.Columns.Add(VALUEDBColumn)

        End Sub


        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New USERDATZUIDBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(USERDATZUIDBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind As enumTableKind
            Get
                Return enumTableKind.FIELDDEFINITION
            End Get
        End Property

#Region " ROW -> USERDATZUIDBER "
        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set(value As Integer)
                    [Set](Of Integer)(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
#End Region


    End Class
#End Region

End Class
#Region " ROW -> WOST "
Partial Public Class WOSTView
    Partial Public Class WOSTRowView
        Inherits ModelRowView

        <DisplayName("BEZEICHNUNG")>
        Public Property WOST_BEZEICHNUNG As String
            Get
                Return [Get](Of String)(CType(_container, WOSTView).WOST_BEZEICHNUNGColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, WOSTView).WOST_BEZEICHNUNGColumn, value)
            End Set
        End Property

        <DisplayName("DRUPORT")>
        Public Property WOST_DRUPORT As String
            Get
                Return [Get](Of String)(CType(_container, WOSTView).WOST_DRUPORTColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, WOSTView).WOST_DRUPORTColumn, value)
            End Set
        End Property

        <DisplayName("LAGORT")>
        Public Property WOST_LAGORT As String
            Get
                Return [Get](Of String)(CType(_container, WOSTView).WOST_LAGORTColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, WOSTView).WOST_LAGORTColumn, value)
            End Set
        End Property

        <DisplayName("PKEY")>
        Public Property WOST_PKEY As String
            Get
                Return [Get](Of String)(CType(_container, WOSTView).WOST_PKEYColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, WOSTView).WOST_PKEYColumn, value)
            End Set
        End Property

        <DisplayName("SYSNAME")>
        Public Property WOST_SYSNAME As String
            Get
                Return [Get](Of String)(CType(_container, WOSTView).WOST_SYSNAMEColumn)
            End Get
            Set(value As String)
                [Set](Of String)(CType(_container, WOSTView).WOST_SYSNAMEColumn, value)
            End Set
        End Property


    End Class
End Class
#End Region
End Namespace
