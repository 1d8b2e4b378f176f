Option Strict On
Option Explicit On

Namespace BaseTypes.P6.FRST
Partial Public Class FRSTView
    Inherits ObroFen.Data.Specialized.ModelView

  Partial Public Class FRINSTTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of Double)
    Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("FRINST")

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0I)
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
      VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
      VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
      VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of Double)("VALUE4", 0.0R)
      VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)

      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Sub New(parentTable As FRSTTable)
      MyBase.New("FRINST", parentTable)

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0I)
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
      VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
      VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
      VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of Double)("VALUE4", 0.0R)
      VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)

      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New FRINSTTable())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
      MyBase.Columns.Add(VALUE1Column)
      VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
      MyBase.Columns.Add(VALUE2Column)
      VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
      MyBase.Columns.Add(VALUE3Column)
      VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
      MyBase.Columns.Add(VALUE4Column)
      MyBase.Columns.Add(VALUE5Column)
      VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New FRINSTRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(FRINSTRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TEMPTABLE
      End Get
    End Property

    Public Class FRINSTRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As FRINSTTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).PKEYColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).REFPKEYColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return MyBase.[Get](Of Integer)(DirectCast(_container, FRINSTTable).IDXColumn)
        End Get
        Set(value As Integer)
          MyBase.[Set](Of Integer)(DirectCast(_container, FRINSTTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUEDBColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUE1Column)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUE2Column)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUE2Column, value)
        End Set
      End Property

      Public Property VALUE3 As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUE3Column)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUE3Column, value)
        End Set
      End Property

      Public Property VALUE4 As Double
        Get
          Return MyBase.[Get](Of Double)(DirectCast(_container, FRINSTTable).VALUE4Column)
        End Get
        Set(value As Double)
          MyBase.[Set](Of Double)(DirectCast(_container, FRINSTTable).VALUE4Column, value)
        End Set
      End Property

      Public Property VALUE5 As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, FRINSTTable).VALUE5Column)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, FRINSTTable).VALUE5Column, value)
        End Set
      End Property

    End Class

  End Class

  Public Class GEGIDTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("GEGID")

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0I)
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Sub New(parentTable As FRSTTable)
      MyBase.New("GEGID", parentTable)

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0I)
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New GEGIDTable())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New GEGIDRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(GEGIDRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TEMPTABLE
      End Get
    End Property

    Public Class GEGIDRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As GEGIDTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).PKEYColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).REFPKEYColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return MyBase.[Get](Of Integer)(DirectCast(_container, GEGIDTable).IDXColumn)
        End Get
        Set(value As Integer)
          MyBase.[Set](Of Integer)(DirectCast(_container, GEGIDTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).VALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGIDTable).VALUEDBColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGIDTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

  Public Class GEGNRTable
    Inherits ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("GEGNR")

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0I)
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Sub New(parentTable As FRSTTable)
      MyBase.New("GEGNR", parentTable)

      PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0I)
      VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)

      Me.AddColumns()
      Me.InitClass()
    End Sub

    Public Overrides Function Clone() As ObroFen.Data.ModelTable
      Return MyBase.InitClone(New GEGNRTable())
    End Function

    Protected Sub AddColumns()
      MyBase.Columns.Add(PKEYColumn)
      MyBase.Columns.Add(REFPKEYColumn)
      MyBase.Columns.Add(IDXColumn)
      MyBase.Columns.Add(VALUEColumn)
      MyBase.Columns.Add(VALUEFICColumn)
      MyBase.Columns.Add(VALUEQMODEColumn)
      MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
      MyBase.Columns.Add(VALUEDBColumn)
      MyBase.Columns.Add(VALUE1Column)
      VALUE1Column.ExtendedProperties("ColFunction") = "PKEY"
    End Sub

    Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
      result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
      Return InitRow(New GEGNRRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As System.Type
      Get
        Return GetType(GEGNRRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
      Get
        Return PatConstants.enumTableKind.TEMPTABLE
      End Get
    End Property

    Public Class GEGNRRow
      Inherits ObroFen.Data.ModelRow

      Public Sub New(table As GEGNRTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).PKEYColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).REFPKEYColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return MyBase.[Get](Of Integer)(DirectCast(_container, GEGNRTable).IDXColumn)
        End Get
        Set(value As Integer)
          MyBase.[Set](Of Integer)(DirectCast(_container, GEGNRTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).VALUEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).VALUEFICColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).VALUEDBColumn)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return MyBase.Get(Of String)(DirectCast(_container, GEGNRTable).VALUE1Column)
        End Get
        Set(value As String)
          MyBase.Set(Of String)(DirectCast(_container, GEGNRTable).VALUE1Column, value)
        End Set
      End Property

    End Class

  End Class

End Class
End Namespace
