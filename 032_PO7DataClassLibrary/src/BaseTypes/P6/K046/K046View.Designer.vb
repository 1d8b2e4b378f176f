Option Strict On
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized


Namespace BaseTypes.P6.K046
Partial Public Class K046View
    Inherits ObroFen.Data.Specialized.ModelView

    Partial Public Class USERDATAENIDBERTable
        Inherits ObroFen.Data.Specialized.ModelTable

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
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Document
            End Get
        End Property


        Public Class USERDATAENIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As USERDATAENIDBERTable)
                MyBase.New(table)

            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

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

        Public Sub New(parentTable As K046Table)
            MyBase.New("USERDATZUIDBER", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New USERDATZUIDBERTable())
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
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Document
            End Get
        End Property


        Public Class USERDATZUIDBERRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As USERDATZUIDBERTable)
                MyBase.New(table)

            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    Public Class WOFLIDTable
        Inherits ObroFen.Data.Specialized.ModelTable

        Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
        Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
        Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
        Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
        Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
        Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
        Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

        Protected Sub New()
            MyBase.New("WOFLID")
            AddColumns()
            InitClass()
        End Sub

        Public Sub New(parentTable As K046Table)
            MyBase.New("WOFLID", parentTable)
            AddColumns()
            InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New WOFLIDTable())
        End Function

        Protected Sub AddColumns()
            Columns.Add(PKEYColumn)
            Columns.Add(REFPKEYColumn)
            Columns.Add(IDXColumn)
            Columns.Add(VALUEColumn)
            Columns.Add(VALUEFICColumn)
            Columns.Add(VALUEQMODEColumn)
            Columns.Add(VALUEINFOCONDPARAMColumn)
            Columns.Add(VALUEDBColumn)
        End Sub


        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result.Item(PrimaryKeyColumn) = result.RowIdentifier

            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New WOFLIDRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(WOFLIDRow)
            End Get
        End Property
        Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Document
            End Get
        End Property


        Public Class WOFLIDRow
            Inherits ObroFen.Data.ModelRow
            Public Sub New(table As WOFLIDTable)
                MyBase.New(table)

            End Sub
            Public Property PKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).PKEYColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).PKEYColumn, Value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).REFPKEYColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).REFPKEYColumn, Value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return [Get](Of Integer)(DirectCast(_container, WOFLIDTable).IDXColumn)
                End Get
                Set
                    [Set](Of Integer)(DirectCast(_container, WOFLIDTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).VALUEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).VALUEFICColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).VALUEQMODEColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            Public Property VALUEDB As String
                Get
                    Return [Get](Of String)(DirectCast(_container, WOFLIDTable).VALUEDBColumn)
                End Get
                Set
                    [Set](Of String)(DirectCast(_container, WOFLIDTable).VALUEDBColumn, value)
                End Set
            End Property


        End Class
    End Class

    Partial Public Class ZTDIFFEINHTable
        Inherits ObroFen.Data.Specialized.ModelTable


        Protected Sub New()
            MyBase.New("ZTDIFFEINH")
            AddColumns()
            InitClass()
        End Sub

    End Class


End Class
End Namespace
