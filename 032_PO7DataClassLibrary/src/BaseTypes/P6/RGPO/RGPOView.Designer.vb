Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
  Inherits Global.ObroFen.Data.Specialized.ModelView

  Public Class RGKO__VORAUSZHLMWSTSLTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ModelColumn(Of Double)

    Protected Sub New()
      MyBase.New("RGKO__VORAUSZHLMWSTSL")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ModelColumn(Of Double)("VALUE1", 0)

      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As RGKO__RGKOTable)
      MyBase.New("RGKO__VORAUSZHLMWSTSL", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ModelColumn(Of Double)("VALUE1", 0)

      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New RGKO__VORAUSZHLMWSTSLTable)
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
      Columns.Add(VALUE1Column)
    End Sub

    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New RGKO__VORAUSZHLMWSTSLRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RGKO__VORAUSZHLMWSTSLRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return Global.PatConstants.enumTableKind.RGPO
      End Get
    End Property

    Public Class RGKO__VORAUSZHLMWSTSLRow
      Inherits Global.ObroFen.Data.ModelRow

      Public Sub New(ByVal table As RGKO__VORAUSZHLMWSTSLTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As Double
        Get
          Return [Get](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUE1Column)
        End Get
        Set(value As Double)
          [Set](CType(_container, RGKO__VORAUSZHLMWSTSLTable).VALUE1Column, value)
        End Set
      End Property

    End Class

  End Class

  Public Class RGKO__ZIELLANDSLTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
    Public ReadOnly VALUE1Column As ModelColumn(Of String)
    Public ReadOnly VALUE2Column As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("RGKO__ZIELLANDSL")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
      VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As RGKO__RGKOTable)
      MyBase.New("RGKO__ZIELLANDSL", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
      VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
      VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New RGKO__ZIELLANDSLTable)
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
      Columns.Add(VALUE1Column)
      Columns.Add(VALUE2Column)
    End Sub

    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New RGKO__ZIELLANDSLRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RGKO__ZIELLANDSLRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return Global.PatConstants.enumTableKind.RGPO
      End Get
    End Property

    Public Class RGKO__ZIELLANDSLRow
      Inherits Global.ObroFen.Data.ModelRow

      Public Sub New(ByVal table As RGKO__ZIELLANDSLTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUEDBColumn, value)
        End Set
      End Property

      Public Property VALUE1 As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUE1Column)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUE1Column, value)
        End Set
      End Property

      Public Property VALUE2 As String
        Get
          Return [Get](CType(_container, RGKO__ZIELLANDSLTable).VALUE2Column)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZIELLANDSLTable).VALUE2Column, value)
        End Set
      End Property

    End Class

  End Class

  Public Class RGKO__ZTABRFRMBRTable
    Inherits Global.ObroFen.Data.Specialized.ModelTable

    Public ReadOnly PKEYColumn As ModelColumn(Of String)
    Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
    Public ReadOnly IDXColumn As ModelColumn(Of Integer)
    Public ReadOnly VALUEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
    Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
    Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
    Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

    Protected Sub New()
      MyBase.New("RGKO__ZTABRFRMBR")

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()
      InitClass()
    End Sub

    Public Sub New(ByVal parentTable As RGKO__RGKOTable)
      MyBase.New("RGKO__ZTABRFRMBR", parentTable)

      PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
      REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
      IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
      VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
      VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
      VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
      VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
      VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

      AddColumns()
      InitClass()
    End Sub

    Public Overrides Function Clone() As Global.ObroFen.Data.ModelTable
      Return InitClone(New RGKO__ZTABRFRMBRTable)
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

    Protected Overrides Function InitRow(result As Global.ObroFen.Data.ModelRow) As Global.ObroFen.Data.ModelRow
      result(PrimaryKeyColumn) = result.RowIdentifier
      Return result
    End Function

    Public Overrides Function NewRow() As Global.ObroFen.Data.ModelRowBase
      Return InitRow(New RGKO__ZTABRFRMBRRow(Me))
    End Function

    Public Overrides ReadOnly Property RowType As Type
      Get
        Return GetType(RGKO__ZTABRFRMBRRow)
      End Get
    End Property

    Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
      Get
        Return Global.PatConstants.enumTableKind.RGPO
      End Get
    End Property

    Public Class RGKO__ZTABRFRMBRRow
      Inherits Global.ObroFen.Data.ModelRow

      Public Sub New(ByVal table As RGKO__ZTABRFRMBRTable)
        MyBase.New(table)
      End Sub

      Public Property PKEY As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).PKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).PKEYColumn, value)
        End Set
      End Property

      Public Property REFPKEY As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).REFPKEYColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).REFPKEYColumn, value)
        End Set
      End Property

      Public Property IDX As Integer
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).IDXColumn)
        End Get
        Set(value As Integer)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).IDXColumn, value)
        End Set
      End Property

      Public Property VALUE As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).VALUEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).VALUEColumn, value)
        End Set
      End Property

      Public Property VALUEFIC As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).VALUEFICColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).VALUEFICColumn, value)
        End Set
      End Property

      Public Property VALUEQMODE As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).VALUEQMODEColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).VALUEQMODEColumn, value)
        End Set
      End Property

      Public Property VALUEINFOCONDPARAM As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).VALUEINFOCONDPARAMColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).VALUEINFOCONDPARAMColumn, value)
        End Set
      End Property

      Public Property VALUEDB As String
        Get
          Return [Get](CType(_container, RGKO__ZTABRFRMBRTable).VALUEDBColumn)
        End Get
        Set(value As String)
          [Set](CType(_container, RGKO__ZTABRFRMBRTable).VALUEDBColumn, value)
        End Set
      End Property

    End Class

  End Class

End Class
End Namespace
