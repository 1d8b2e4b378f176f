' Numbers the AGEB foreign-key columns 0 to 8 in alphabetical order, with [default] at -1.
Namespace P6.AGEB
Public Enum enumForeignKeyColumnInfo
  [default] = -1
  AGEB_ABRCODE = 0
  AGEB_DID = 1
  AGEB_GEBOVGART = 2
  AGEB_GÜLDATID = 3
  AGEB_KRZLBEHÖRDE = 4
  AGEB_SID = 5
  AGEB_WÄHSLLAND1 = 6
  AGEB_WÄHSLLAND2 = 7
  AGEB_ZDIFF = 8
End Enum
End Namespace
