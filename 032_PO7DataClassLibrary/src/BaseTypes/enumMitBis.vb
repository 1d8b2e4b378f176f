Namespace BaseTypes
''' <summary>
''' Value of the firm switches in K000 (LAGORT, ...): nein (0) means the feature is switched off.
''' </summary>
Public Enum enumMitBis
  nein = 0
End Enum
End Namespace
