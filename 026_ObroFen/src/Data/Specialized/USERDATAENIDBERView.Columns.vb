Imports ObroFen.Data.Generic

Namespace Data.Specialized

Partial Public Class USERDATAENIDBERView

  Private _USERDATAENIDBER_IDColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_IDFICColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_IDQMODEColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_IDDBColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_VALUEColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_VALUEFICColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
  Private _USERDATAENIDBER_VALUEDBColumn As ModelColumn(Of String, String)

  Partial Public Class USERDATAENIDBERTable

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

  End Class

End Class

End Namespace
