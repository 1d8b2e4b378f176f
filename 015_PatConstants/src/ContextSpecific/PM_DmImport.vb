Namespace ContextSpecific
''' <summary>
''' csRelAction "REL" is a prefix of csRelDone "RELDONE", and "PRLV" is a prefix of "PRLVINFO". A
''' StartsWith test on the shorter value therefore matches both.
''' </summary>
Public Class PM_DmImport

  ''' <summary>
  ''' Priorität der Liste DmExternalImport
  ''' </summary>
  Public Const csPrLv As String = "PRLV"

  ''' <summary>
  ''' Konstante um die Telefon Nummer zu filtern
  ''' </summary>
  Public Const csC16 As String = "C16"

  ''' <summary>
  ''' Konstante um festzustellen ob eine Datei ineinem Session-Directory liegt oder nicht
  ''' </summary>
  Public Const csRelAction As String = "REL"

  ''' <summary>
  ''' Released
  ''' </summary>
  Public Const csRelDone As String = "RELDONE"


  ''' <summary>
  ''' Konstante um nach der created Person der Datei zu filtern
  ''' </summary>
  Public Const csDone As String = "DONE"

  ''' <summary>
  ''' Priorität der Liste DmExternalImportInfo
  ''' </summary>
  Public Const csPrLvInfo As String = "PRLVINFO"

  ''' <summary>
  ''' Info wurde vom Status 1 in 1 gesetzt
  ''' </summary>
  Public Const csSt1Change As String = "ST1CHANGE"

End Class
End Namespace
