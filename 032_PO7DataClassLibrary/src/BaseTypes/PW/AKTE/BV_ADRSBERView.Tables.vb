Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTE

' The parts of the BV_ADRSBER child tables that its view, table and rows name and the pieces leave
' out, made as ADRSPOSTARTBERTable beside them: ADRSFKTBERTable whole, the columns, constructors
' and rows of ADRSIDPABERTable (BV_ADRSBERView.ADRSPOSTARTBERToADRSSZBERTables.vb holds its VALUEDB accessor) and the rows of
' ADRSBERTable (BV_AKTBER.vb holds its columns and constructors).
Partial Public Class BV_ADRSBERView
    Inherits Specialized.ModelView

    Public Class ADRSFKTBERTable
        Inherits Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("ADRSFKTBER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSFKTBER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim d As ObroFen.Data.ModelTable = New ADRSFKTBERTable()
            MyBase.Expressions.CopyTo(d.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
            Return d
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.IDColumn)
            Me.Columns.Add(Me.IDFICColumn)
            Me.Columns.Add(Me.IDQMODEColumn)
            Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me.IDDBColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSFKTBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSFKTBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ViewTable
            End Get
        End Property

        Partial Public Class ADRSFKTBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSFKTBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSFKTBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ADRSFKTBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSFKTBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class ADRSIDPABERTable
        Inherits Specialized.ModelTable

        Public ReadOnly PKEYColumn As ModelColumn(Of String)
        Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
        Public ReadOnly IDXColumn As ModelColumn(Of Integer)
        Public ReadOnly IDColumn As ModelColumn(Of String)
        Public ReadOnly IDFICColumn As ModelColumn(Of String)
        Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
        Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly IDDBColumn As ModelColumn(Of String)
        Public ReadOnly VALUEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
        Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
        Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
        Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

        Protected Sub New()
            MyBase.New("ADRSIDPABER")
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Sub New(ByVal parentTable As BV_ADRSBERTable)
            MyBase.New("ADRSIDPABER", parentTable)
            Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
            Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
            Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
            Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
            Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
            Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
            Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
            Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
            Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
            Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
            Me.AddColumns()
            Me.InitClass()
        End Sub

        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Dim d As ObroFen.Data.ModelTable = New ADRSIDPABERTable()
            MyBase.Expressions.CopyTo(d.Expressions)
            MyBase.ExtendedProperties.CopyTo(DirectCast(d, ModelRowContainer).ExtendedProperties)
            Return d
        End Function

        Protected Sub AddColumns()
            Me.Columns.Add(Me.PKEYColumn)
            Me.Columns.Add(Me.REFPKEYColumn)
            Me.Columns.Add(Me.IDXColumn)
            Me.Columns.Add(Me.IDColumn)
            Me.Columns.Add(Me.IDFICColumn)
            Me.Columns.Add(Me.IDQMODEColumn)
            Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
            Me.Columns.Add(Me.IDDBColumn)
            Me.Columns.Add(Me.VALUEColumn)
            Me.Columns.Add(Me.VALUEFICColumn)
            Me.Columns.Add(Me.VALUEQMODEColumn)
            Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me.VALUEDBColumn)
        End Sub

        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSIDPABERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSIDPABERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ViewTable
            End Get
        End Property

        Partial Public Class ADRSIDPABERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSIDPABERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSIDPABERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ADRSIDPABERTable).IDXColumn, value)
                End Set
            End Property

            Public Property ID As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDColumn, value)
                End Set
            End Property

            Public Property IDFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDFICColumn, value)
                End Set
            End Property

            Public Property IDQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDQMODEColumn, value)
                End Set
            End Property

            Public Property IDINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property IDDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).IDDBColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSIDPABERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class ADRSBERTable
        Inherits Specialized.ModelTable

        Public Overrides Function NewRow() As ModelRowBase
            Return InitRow(New ADRSBERRow(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(ADRSBERRow)
            End Get
        End Property

        Public Overrides ReadOnly Property TableKind() As enumTableKind
            Get
                Return enumTableKind.ViewTable
            End Get
        End Property

        Partial Public Class ADRSBERRow
            Inherits ObroFen.Data.ModelRow

            Public Sub New(ByVal table As ADRSBERTable)
                MyBase.New(table)
            End Sub

            Public Property PKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).PKEYColumn, value)
                End Set
            End Property

            Public Property REFPKEY As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).REFPKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).REFPKEYColumn, value)
                End Set
            End Property

            Public Property IDX As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, ADRSBERTable).IDXColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.[Set](Of Integer)(DirectCast(Me._container, ADRSBERTable).IDXColumn, value)
                End Set
            End Property

            Public Property VALUE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).VALUEColumn, value)
                End Set
            End Property

            Public Property VALUEFIC As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).VALUEFICColumn, value)
                End Set
            End Property

            Public Property VALUEQMODE As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).VALUEQMODEColumn, value)
                End Set
            End Property

            Public Property VALUEINFOCONDPARAM As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            Public Property VALUEDB As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, ADRSBERTable).VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.[Set](Of String)(DirectCast(Me._container, ADRSBERTable).VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Class

End Namespace
